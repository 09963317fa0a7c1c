''' <summary>
''' What the tests share: the settings the program reads from Myconfig.xml, SQL run as the seeded
''' user, and a watcher that closes the message boxes an action raises and keeps their text.
''' </summary>
Public Module TestDb
    Public Const TestUser As String = "admin"
    Public Const TestPass As String = "admin"

    Public Sub UseSettings()
        Environment.CurrentDirectory = IO.Path.GetDirectoryName(GetType(TestDb).Assembly.Location)
        Dim NorneMex1 As New NorneMex.NorneMex
        Strsvr = NorneMex1.F_setting01("server", "name", "", False)
        StrdbMain = NorneMex1.F_setting01("server", "dbmain", "", False)
        StrdbPersonalia = NorneMex1.F_setting01("server", "dbpersonalia", "", False)
        StrdbGL = NorneMex1.F_setting01("server", "dbgl", "", False)
        strusr = TestUser
        strpass = TestPass
    End Sub

    Public Function Exec(ByVal strsql As String, ParamArray values() As Object) As Object
        Return ExecIn(StrdbMain, strsql, values)
    End Function

    ''' <summary>Runs SQL on one of the program's databases (StrdbMain, StrdbPersonalia, StrdbGL).</summary>
    Public Function ExecIn(ByVal strdb As String, ByVal strsql As String, ParamArray values() As Object) As Object
        Using con As New MySqlConnection("server=" & Strsvr & ";user id=" & TestUser & ";pwd=" & TestPass & ";database=" & strdb)
            con.Open()
            Dim cmd As New MySqlCommand(strsql, con)
            For i As Integer = 0 To values.Length - 1
                cmd.Parameters.AddWithValue("@p" & i, values(i))
            Next
            Return cmd.ExecuteScalar()
        End Using
    End Function

    ''' <summary>Runs the action and returns the text of every message box it showed and of every
    ''' exception that reached the message loop.</summary>
    Public Function Messages(ByVal action As Action) As List(Of String)
        Return Watching(action, Nothing)
    End Function

    ''' <summary>Runs the action as a user who answers Yes to each question and types the answers, in
    ''' turn, into each input box; returns the texts of the other boxes, as Messages does.</summary>
    Public Function AnsweringYes(ByVal action As Action, ParamArray answers() As String) As List(Of String)
        Return Watching(action, New Queue(Of String)(answers))
    End Function

    ''' <summary>Runs the action as a user who presses OK on each box whose title starts with strtitle;
    ''' returns the texts of the other boxes, as Messages does.</summary>
    Public Function Confirming(ByVal action As Action, ByVal strtitle As String) As List(Of String)
        Return Watching(action, Nothing, strtitle)
    End Function

    Private Function Watching(ByVal action As Action, ByVal answers As Queue(Of String), Optional ByVal strtitle As String = Nothing) As List(Of String)
        Dim texts As New List(Of String)
        Dim known As New List(Of Form)(Application.OpenForms.Cast(Of Form))
        Dim watcher As New Timer With {.Interval = 100}
        AddHandler watcher.Tick, Sub()
                                     For Each frm As Form In Application.OpenForms.Cast(Of Form).ToList
                                         If Not known.Contains(frm) AndAlso frm.Modal Then
                                             If strtitle IsNot Nothing AndAlso frm.Text.StartsWith(strtitle) Then
                                                 frm.Controls.OfType(Of Button).First(Function(b) b.Text = "OK").PerformClick()
                                                 Continue For
                                             End If
                                             If answers IsNot Nothing Then
                                                 Dim input As TextBox = frm.Controls.OfType(Of TextBox).FirstOrDefault
                                                 Dim btn As Button = frm.Controls.OfType(Of Button).FirstOrDefault(Function(b) b.Text.Replace("&", "") = If(input Is Nothing, "Yes", "OK"))
                                                 If btn IsNot Nothing Then
                                                     If input IsNot Nothing Then input.Text = answers.Dequeue
                                                     btn.PerformClick()
                                                     Continue For
                                                 End If
                                             End If
                                             ' Mono's message box draws its text itself and keeps it in a field of its own.
                                             Dim textField As Reflection.FieldInfo = frm.GetType.GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                                             texts.Add(frm.Text & ": " & If(textField Is Nothing, String.Join(" ", frm.Controls.Cast(Of Control).Select(Function(c) c.Text)), textField.GetValue(frm)))
                                             frm.Close()
                                         End If
                                     Next
                                 End Sub
        Dim onException As Threading.ThreadExceptionEventHandler = Sub(sender, e) texts.Add(e.Exception.ToString)
        AddHandler Application.ThreadException, onException
        watcher.Start()
        Try
            action()
        Finally
            watcher.Stop()
            RemoveHandler Application.ThreadException, onException
        End Try
        Return texts
    End Function

    Private FMain As FrmMain
    Private MenuItemsByKey As Dictionary(Of String, ToolStripItem)

    Private Function MenuItems(ByVal items As ToolStripItemCollection) As IEnumerable(Of ToolStripItem)
        Return items.Cast(Of ToolStripItem).SelectMany(Function(i) If(TypeOf i Is ToolStripDropDownItem AndAlso CType(i, ToolStripDropDownItem).HasDropDownItems, MenuItems(CType(i, ToolStripDropDownItem).DropDownItems), {i}))
    End Function

    ''' <summary>The program's main window (its default instance), shown and logged in as the seeded user.</summary>
    Public Function MainWindow() As FrmMain
        If FMain Is Nothing OrElse FMain.IsDisposed Then
            UseSettings()
            FMain = Global.NorneMex.My.MyProject.Forms.FrmMain
            FMain.lfrmlogin = False
            FMain.Show()
            Assert.IsTrue(FMain.PLogin(TestUser, TestPass))
            MenuItemsByKey = MenuItems(FMain.MainMenuStrip.Items).ToDictionary(Function(i) i.Name)
            Application.DoEvents()
        ElseIf strusr <> TestUser OrElse intfullaccess = 0 Then
            UseSettings()
            Assert.IsTrue(FMain.PLogin(TestUser, TestPass))
        End If
        Return FMain
    End Function

    ''' <summary>Closes every screen open inside the main window.</summary>
    Public Sub CloseOpenScreens()
        For Each frm As Form In MainWindow().MdiChildren
            frm.Close()
        Next
    End Sub

    ''' <summary>Clicks a menu key of the main window and returns the screens it opened inside it,
    ''' with the texts of the message boxes and exceptions on the way.</summary>
    Public Function OpenScreens(ByVal strkey As String, ByRef texts As List(Of String)) As Form()
        Dim before As Form() = MainWindow().MdiChildren
        texts = Messages(Sub()
                             MenuItemsByKey(strkey).PerformClick()
                             Application.DoEvents()
                         End Sub)
        Return FMain.MdiChildren.Except(before).ToArray
    End Function

    ''' <summary>The screen the menu key opens, with no message box on the way.</summary>
    Public Function OpenScreen(Of T As Form)(ByVal strkey As String) As T
        Dim texts As List(Of String) = Nothing
        Dim frm As Form = OpenScreens(strkey, texts).Single
        Assert.IsEmpty(texts, strkey)
        Return CType(frm, T)
    End Function

    ''' <summary>The item of the form's tool strips that stands for its toolbar tool of that key.</summary>
    Public Function ToolItem(ByVal frm As Control, ByVal strkey As String) As ToolStripItem
        Return ToolStrips(frm).SelectMany(Function(s) s.Items.Cast(Of ToolStripItem)).First(Function(i) String.Equals(i.Name, strkey, StringComparison.OrdinalIgnoreCase))
    End Function

    Private Function ToolStrips(ByVal ctl As Control) As IEnumerable(Of ToolStrip)
        Return If(TypeOf ctl Is ToolStrip, {CType(ctl, ToolStrip)}, {}).Concat(ctl.Controls.Cast(Of Control).SelectMany(Function(c) ToolStrips(c)))
    End Function

    ''' <summary>Clicks the screen's toolbar tool of that key, as a user does, and returns the
    ''' messages it raised.</summary>
    Public Function ClickTool(ByVal frm As Form, ByVal strkey As String) As List(Of String)
        Dim item As ToolStripItem = ToolItem(frm, strkey)
        Assert.IsTrue(item.Enabled, strkey & " is not enabled")
        Return Messages(Sub()
                            item.PerformClick()
                            Application.DoEvents()
                        End Sub)
    End Function

    ''' <summary>The user lets go of the key in the control.</summary>
    Public Sub PressKey(ByVal ctl As Control, ByVal key As Keys)
        GetType(Control).GetMethod("OnKeyUp", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(ctl, {New KeyEventArgs(key)})
    End Sub

    ''' <summary>The DataGridView in which the stand-in grid shows its rows.</summary>
    Public Function Shown(ByVal ugrid As Infragistics.Win.UltraWinGrid.UltraGridBase) As DataGridView
        Return CType(GetType(Infragistics.Win.UltraWinGrid.UltraGridBase).GetField("Grid", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(ugrid), DataGridView)
    End Function

    ''' <summary>The user selects the grid's rows by their row selectors and presses Delete, answering
    ''' Yes; returns the texts of the other boxes, as AnsweringYes does.</summary>
    Public Function DeleteRows(ByVal ugrid As Infragistics.Win.UltraWinGrid.UltraGridBase, ParamArray introws() As Integer) As List(Of String)
        Dim dgv As DataGridView = Shown(ugrid)
        dgv.ClearSelection()
        For Each introw As Integer In introws
            dgv.Rows(introw).Selected = True
        Next
        Return AnsweringYes(Sub()
                                GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(dgv, {New KeyEventArgs(Keys.Delete)})
                                Application.DoEvents()
                            End Sub)
    End Function

    ''' <summary>Types text into a cell of the grid's editor, as a user does.</summary>
    Public Sub TypeIn(ByVal ugrid As Infragistics.Win.UltraWinGrid.UltraGrid, ByVal introw As Integer, ByVal intcol As Integer, ByVal strtext As String)
        Dim dgv As DataGridView = Shown(ugrid)
        dgv.CurrentCell = dgv.Rows(introw).Cells(intcol)
        dgv.BeginEdit(True)
        dgv.EditingControl.Text = strtext
        dgv.EndEdit()
    End Sub

    ''' <summary>The data the screen handed to the report its viewer shows (the stand-in report keeps a copy).</summary>
    Public Function ReportData(ByVal viewer As CrystalDecisions.Windows.Forms.CrystalReportViewer) As DataSet
        Dim report As Object = viewer.ReportSource
        Return CType(report.GetType.GetProperty("Data", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(report), DataSet)
    End Function
End Module
