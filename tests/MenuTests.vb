Imports Infragistics.Win.UltraWinToolbars

''' <summary>
''' Logged in as the seeded user, every key of the main window's menu opens its screen inside the
''' main window, with no message box from its Load.
''' </summary>
<TestFixture, Apartment(Threading.ApartmentState.STA)>
Public Class MenuTests

    Public Shared Function MenuKeys() As IEnumerable(Of String)
        Using FKeys As New FrmMain
            Return FKeys.TbarMgr.Tools.Cast(Of ToolBase).Where(Function(t) TypeOf t Is ButtonTool).Select(Function(t) t.Key).ToList
        End Using
    End Function

    <TestCaseSource(NameOf(MenuKeys))>
    Public Sub MenuKeyOpensItsScreen(ByVal strkey As String)
        Dim texts As List(Of String) = Nothing
        Dim opened As Form() = OpenScreens(strkey, texts)
        For Each frm As Form In opened
            frm.Close()
        Next
        Assert.IsEmpty(texts, strkey)
        Assert.AreEqual(1, opened.Length, strkey)
    End Sub
End Class
