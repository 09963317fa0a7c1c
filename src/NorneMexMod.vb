''' <summary>
''' The program's globals: the server and databases read from Myconfig.xml, the logged-in user and
''' branch, and the rights that NorneMexUser.F_frmrights sets for the screen being opened.
''' </summary>
Public Module NorneMexMod
    Public Strsvr As String
    Public strusr As String
    Public strpass As String
    Public StrdbMain As String
    Public StrdbPersonalia As String
    Public StrdbGL As String
    Public strgbra As String
    Public strgrp As String
    Public strusrapprove As String
    Public StrProgramProduk As String
    Public BooPOSEdit As Boolean
    Public intCreate As Short
    Public intEdit As Short
    Public intDelete As Short
    Public intPrint As Short
    Public intPreview As Short
    Public intappv As Short
    Public intspecial As Short
    Public intfullaccess As Short

    ''' <summary>
    ''' The program's start: the default instance of FrmMain, which the screens read through
    ''' FrmMain.TSCBoxBra, FrmMain.StBar and FrmMain.TbarMgr.
    ''' </summary>
    Public Sub Main()
        Application.EnableVisualStyles()
        Application.Run(FrmMain)
    End Sub

    ' Globals that the screens read and write follow.
    ' Reports
    ' The server, database and login that FrmPJEvaluasiPrint reads its report data from; kept
    ' between openings of the screen once set.
    Public StrBCSvr, StrBCDb, StrBCUser, StrBCPass As String
    ' Sales
    ' The logged-in user's branch code.
    Public strobra As String

    ''' <summary>
    ''' The screens that call F_con and F_frmrights without an object of their own reach
    ''' NorneMex.F_con and NorneMexUser.F_frmrights through these.
    ''' </summary>
    Public Function F_con(ByVal strnmsvr As String, ByVal strusrid As String, ByVal strpass As String, ByVal strdb As String) As MySql.Data.MySqlClient.MySqlConnection
        Return New NorneMex().F_con(strnmsvr, strusrid, strpass, strdb)
    End Function

    Public Sub F_frmrights(ByVal strgroup As String, ByVal strmodule As String)
        Call New NorneMexUser().F_frmrights(strgroup, strmodule)
    End Sub

    ''' <summary>
    ''' Rolls back a save's transaction in its Catch, if it was begun. An error of the rollback
    ''' itself is ignored, so that the save's own error is the one shown.
    ''' </summary>
    Public Sub PRollback(ByVal trans As MySql.Data.MySqlClient.MySqlTransaction)
        If trans IsNot Nothing Then
            Try
                trans.Rollback()
            Catch
            End Try
        End If
    End Sub
    ' Purchasing and stock
    ' What the browse lists (FrmBrowse, FrmBrowse1) hand back: the picked row's first cells, and
    ' the column numbers to read them from.
    Public mybrw1, mybrw2, mybrw3, mybrw4 As String
    Public mybrwcol1, mybrwcol2, mybrwcol3 As String
    ' The logged-in user's department and company codes.
    Public strodep As String
    Public strocom As String
    ' Set when a saved transaction may only be changed after FrmLoginE's password check.
    Public BooPOSPass As Boolean
End Module
