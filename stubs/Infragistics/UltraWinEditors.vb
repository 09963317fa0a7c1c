' Stand-in for the Infragistics library (Infragistics.Win.UltraWinEditors): a currency editor on a TextBox and a date editor on a DateTimePicker.
Imports System.Globalization
Imports Infragistics.Win

Namespace Infragistics.Win.UltraWinEditors

    ''' <summary>Holds a Decimal Value and shows it in the form its MaskInput gives ("{LOC}RP. n,nnn.nn").</summary>
    Public Class UltraCurrencyEditor
        Inherits TextBox
        Implements System.ComponentModel.ISupportInitialize

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub

        Private _value As Decimal
        Private _maskInput As String = "{LOC}-n,nnn,nnn.nn"
        Private _showing As Boolean
        Private _appearance As Appearance

        Public Event ValueChanged As EventHandler

        Public Sub New()
            TextAlign = HorizontalAlignment.Right
            ShowValue()
        End Sub

        Public Property Value As Decimal
            Get
                Return _value
            End Get
            Set(value As Decimal)
                SetValue(value)
                ShowValue()
            End Set
        End Property

        Public Property MaskInput As String
            Get
                Return _maskInput
            End Get
            Set(value As String)
                _maskInput = If(value, "")
                ShowValue()
            End Set
        End Property

        Public Property Appearance As Appearance
            Get
                Return _appearance
            End Get
            Set(value As Appearance)
                _appearance = value
                If value IsNot Nothing Then value.ApplyTo(Me)
            End Set
        End Property

        ''' <summary>The literal text the mask puts before the number ("RP. ").</summary>
        Private ReadOnly Property Prefix As String
            Get
                Dim m As String = _maskInput.Replace("{LOC}", "")
                Dim i As Integer = m.IndexOfAny("-n9#".ToCharArray())
                Return If(i < 0, m, m.Substring(0, i))
            End Get
        End Property

        Private ReadOnly Property Decimals As Integer
            Get
                Dim i As Integer = _maskInput.LastIndexOf("."c)
                If i < 0 OrElse _maskInput.IndexOf("RP.", StringComparison.Ordinal) = i - 2 Then Return 0
                Return _maskInput.Length - i - 1
            End Get
        End Property

        Private Function FormatValue() As String
            Dim grouped As Boolean = _maskInput.Contains(",")
            Return Prefix & _value.ToString(If(grouped, "N", "F") & Decimals.ToString(), CultureInfo.CurrentCulture)
        End Function

        Private Sub ShowValue()
            _showing = True
            Try
                MyBase.Text = FormatValue()
            Finally
                _showing = False
            End Try
        End Sub

        Private Sub SetValue(value As Decimal)
            If value = _value Then Return
            _value = value
            RaiseEvent ValueChanged(Me, EventArgs.Empty)
        End Sub

        ''' <summary>Reads what is typed as the value.</summary>
        Protected Overrides Sub OnTextChanged(e As EventArgs)
            MyBase.OnTextChanged(e)
            If _showing Then Return
            Dim t As String = MyBase.Text
            Dim p As String = Prefix.Trim()
            If p.Length > 0 AndAlso t.TrimStart().StartsWith(p, StringComparison.OrdinalIgnoreCase) Then t = t.TrimStart().Substring(p.Length)
            Dim d As Decimal
            If String.IsNullOrWhiteSpace(t) Then
                SetValue(0D)
            ElseIf Decimal.TryParse(t.Trim(), NumberStyles.Number, CultureInfo.CurrentCulture, d) Then
                SetValue(d)
            End If
        End Sub

        Protected Overrides Sub OnLeave(e As EventArgs)
            MyBase.OnLeave(e)
            ShowValue()
        End Sub
    End Class

    ''' <summary>Holds a date Value (Nothing when empty).</summary>
    Public Class UltraDateTimeEditor
        Inherits DateTimePicker

        Private _value As Object

        Public Shadows Property Value As Object
            Get
                Return _value
            End Get
            Set(value As Object)
                If value Is Nothing OrElse IsDBNull(value) OrElse Not IsDate(value) Then
                    _value = Nothing
                Else
                    _value = CDate(value)
                    MyBase.Value = CDate(value)
                End If
            End Set
        End Property

        Public Property Appearance As Appearance

        Protected Overrides Sub OnValueChanged(e As EventArgs)
            _value = MyBase.Value
            MyBase.OnValueChanged(e)
        End Sub
    End Class

End Namespace
