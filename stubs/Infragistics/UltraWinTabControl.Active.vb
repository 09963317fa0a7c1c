' Stand-in for the Infragistics tab's Active property, which the personnel screens set; the rest of UltraTab is in UltraWinTabControl.vb.
Namespace Infragistics.Win.UltraWinTabControl
    Partial Public Class UltraTab
        ''' <summary>Whether this is the active tab; setting True makes it the tab shown, as Selected does.</summary>
        Public Property Active As Boolean
            Get
                Return Selected
            End Get
            Set(value As Boolean)
                Selected = value
            End Set
        End Property
    End Class
End Namespace
