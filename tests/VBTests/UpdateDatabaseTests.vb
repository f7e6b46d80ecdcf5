Imports System.Diagnostics
Imports Inv_Exp_Database_Upgrade
Imports PCData

Public Class UpdateDatabaseTests

    Private Shared Function Query(ByVal sConn As String, ByVal sSQL As String) As DataTable
        Dim cData As New csData With {.ConnVistaDB = sConn, .SQL = sSQL}
        cData.FillDataTableVistaDB()
        Assert.Equal("", cData.ErrorReturn)
        Return cData.DataOut
    End Function

    Private Shared Function Column(ByVal dt As DataTable, ByVal sName As String) As String()
        Return dt.Rows.Cast(Of DataRow)().Select(Function(r) r(sName).ToString()).OrderBy(Function(s) s).ToArray()
    End Function

    Private Shared Sub RunSetup()
        ' The setup program makes EvraTix\Data; one the tests made goes first.
        If Directory.Exists(Path.Combine(EvraTix, "Data")) AndAlso Not Before.Contains(Path.Combine(EvraTix, "Data")) Then Directory.Delete(Path.Combine(EvraTix, "Data"), True)
        Dim p As Process = Process.Start(New ProcessStartInfo("mono", """" & Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "InvExpDatabaseUpgrade.exe") & """") With {.UseShellExecute = False})
        ' Its closing message waits for its OK; Return answers it once it shows.
        For i As Integer = 1 To 120
            If p.WaitForExit(1000) Then Exit For
            Process.Start(New ProcessStartInfo("xdotool", "key Return") With {.UseShellExecute = False}).WaitForExit()
        Next
        Assert.True(p.HasExited)
    End Sub

    ''' <summary>
    ''' Runs the setup program on a database at a location of its own: it must put back every
    ''' procedure, template and search setting of the clean copy, then end when its message is
    ''' answered.
    ''' </summary>
    <Fact>
    Public Sub SetupRestoresProceduresTemplatesAndSearchSettings()
        Dim sFile As String = Fresh()
        Dim sConn As String = "Data Source = " & sFile
        Dim sClean As String = Path.Combine(NewFolder(), "PCInvXEClean.vdb4")
        IO.File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Data", "PCInvXEClean.vdb3"), sClean)
        sClean = "Data Source = " & sClean
        Dim cData As New csData With {.ConnVistaDB = sConn, .SQL = "DROP PROCEDURE " & Query(sConn, "Select Name from [database schema] Where TypeID = 14").Rows(0)(0).ToString() & vbCrLf & "Delete From tblTemplates" & vbCrLf & "Insert Into tblSearchSettings (SearchTable, SearchField, DisplayAs) Values ('tblX', 'X', 'X')"}
        cData.UpdateDataVistaDB()
        Assert.Equal("", cData.ErrorReturn)

        RunSetup()
        Assert.True(Directory.Exists(Path.Combine(EvraTix, "Data")))

        Assert.Equal(Column(Query(sClean, "Select Name from [database schema] Where TypeID = 14"), "Name"), Column(Query(sConn, "Select Name from [database schema] Where TypeID = 14"), "Name"))
        Assert.Equal(Column(Query(sClean, "Select * from tblTemplates"), "Template_Name"), Column(Query(sConn, "Select * from tblTemplates"), "Template_Name"))
        Assert.Equal(Column(Query(sClean, "Select * from tblSearchSettings"), "DisplayAs"), Column(Query(sConn, "Select * from tblSearchSettings"), "DisplayAs"))
    End Sub

    ''' <summary>
    ''' Without its procedure script the setup program stops at that step with the error: the
    ''' templates that come after it are not put back and no "Update Complete" is shown.
    ''' </summary>
    <Fact>
    Public Sub SetupStopsWhenItsProcedureScriptIsMissing()
        Dim sConn As String = "Data Source = " & Fresh()
        Dim cData As New csData With {.ConnVistaDB = sConn, .SQL = "Delete From tblTemplates"}
        cData.UpdateDataVistaDB()
        Dim sScript As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Data", "Create_Procs.vsql3")
        IO.File.Move(sScript, sScript & ".away")
        Try
            RunSetup()
        Finally
            IO.File.Move(sScript & ".away", sScript)
        End Try
        Assert.Equal(0, Query(sConn, "Select * from tblTemplates").Rows.Count)
    End Sub

    <Fact>
    Public Sub MissingFileGivesTheErrorText()
        Dim sError As String = ""
        Dim sText As String = New frmUpdateDatabase().GetFileContents(Path.Combine(NewFolder(), "Missing.vsql3"), sError)
        Assert.NotEqual("", sError)
        Assert.Equal(sError, sText)
    End Sub
End Class
