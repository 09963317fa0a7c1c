Imports Infragistics.Win.UltraWinToolbars

''' <summary>
''' Logged in as the seeded user, every key of the main window's menu opens its screen inside the
''' main window, with no message box from its Load.
''' </summary>
<TestFixture, Apartment(Threading.ApartmentState.STA)>
Public Class MenuTests
    Private FMain As FrmMain
    Private Items As Dictionary(Of String, ToolStripItem)

    Public Shared Function MenuKeys() As IEnumerable(Of String)
        Using FKeys As New FrmMain
            Return FKeys.TbarMgr.Tools.Cast(Of ToolBase).Where(Function(t) TypeOf t Is ButtonTool).Select(Function(t) t.Key).ToList
        End Using
    End Function

    Private Shared Function MenuItems(ByVal items As ToolStripItemCollection) As IEnumerable(Of ToolStripItem)
        Return items.Cast(Of ToolStripItem).SelectMany(Function(i) If(TypeOf i Is ToolStripDropDownItem AndAlso CType(i, ToolStripDropDownItem).HasDropDownItems, MenuItems(CType(i, ToolStripDropDownItem).DropDownItems), {i}))
    End Function

    <OneTimeSetUp>
    Public Sub ShowMainWindow()
        UseSettings()
        FMain = Global.NorneMex.My.MyProject.Forms.FrmMain
        FMain.lfrmlogin = False
        FMain.Show()
        Assert.IsTrue(FMain.PLogin(TestUser, TestPass))
        Items = MenuItems(FMain.MainMenuStrip.Items).ToDictionary(Function(i) i.Name)
        Application.DoEvents()
    End Sub

    <OneTimeTearDown>
    Public Sub CloseMainWindow()
        FMain.Close()
    End Sub

    <TestCaseSource(NameOf(MenuKeys))>
    Public Sub MenuKeyOpensItsScreen(ByVal strkey As String)
        Dim item As ToolStripItem = Items(strkey)
        Dim before As Form() = FMain.MdiChildren
        Dim texts As List(Of String) = Messages(Sub()
                                                    item.PerformClick()
                                                    Application.DoEvents()
                                                End Sub)
        Dim opened As Form() = FMain.MdiChildren.Except(before).ToArray
        For Each frm As Form In opened
            frm.Close()
        Next
        Assert.IsEmpty(texts, strkey)
        Assert.AreEqual(1, opened.Length, strkey)
    End Sub
End Class
