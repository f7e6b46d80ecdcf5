' Brings a target database up to date from a clean source database when the form is first shown.
' The Shown handler prepares folders and database files, converts the target file, and then checks
' the stored version. The version check creates a missing tblSystem table if needed and hands over
' to UpdateSystem. UpdateSystem replaces the stored procedures, then empties tblTemplates and
' tblSearchSettings on the Conn connection and refills them row by row from the ConnLocal
' connection. The run ends by terminating the application.
#Region "Imports"
Imports System.IO
Imports PCData
Imports GarnoNex
#End Region

Public Class frmUpdateDatabase
    ''' <summary>
    ''' Holds the Name column filled by FillProcs from the ConnLocal database; DropProcs loops over
    ''' it, so FillProcs has to run first.
    ''' </summary>
    Private dtProcs As New DataTable("Procs")
    ''' <summary>
    ''' Reused for two tables: first the template rows, then the search settings rows loaded in
    ''' UpdateSystem.
    ''' </summary>
    Private dtTemplates As New DataTable("Procs")
    Private cDataProcs As New csData
    Private cDataTempClean As New csData
    Private cDataTempNew As New csData

    Private Sub UpdateSystem(ByVal dblCurrentVersion As Double)

        Dim i As Integer = 0
        Dim dr As DataRow = Nothing
        Dim sSQL As String = ""
        Dim cGlobals As csGlobal

        Label2.Text = "Updating Stored Procedures"
        ' Refresh repaints the label before the next blocking step runs on the UI thread; without
        ' it the new status text would not appear until the work finished.
        Refresh()
        ' The names dropped come from the ConnLocal database, so only procedures also listed there
        ' are removed before the script recreates them on Conn.
        FillProcs()
        DropProcs()
        CreateProcs()
        Label2.Text = "Updating Templates"
        Refresh()

        cGlobals = New csGlobal

        cDataTempClean.ConnVistaDB = cGlobals.ConnLocal
        cDataTempClean.SQL = "Select * from tblTemplates"
        cDataTempClean.FillDataTableVistaDBClean()
        dtTemplates = cDataTempClean.DataOut

        cDataTempNew.ConnVistaDB = cGlobals.Conn
        ' The target table is emptied first so the copied rows replace the old ones instead of
        ' adding to them.
        cDataTempNew.SQL = "Delete from tblTemplates"
        cDataTempNew.UpdateDataVistaDB()

        For i = 0 To dtTemplates.Rows.Count - 1
            sSQL = ""
            dr = dtTemplates.Rows(i)
            sSQL &= "Insert Into tblTemplates "
            sSQL &= "(  "
            sSQL &= vbTab & "Template_Name "
            sSQL &= vbTab & ", Template_File_Name "
            sSQL &= vbTab & ", Template_File_Type "
            sSQL &= vbTab & ", Template_Category "
            sSQL &= vbTab & ", Template_Contents "
            sSQL &= ") "
            sSQL &= "        VALUES "
            sSQL &= "(  "
            ' Each value becomes a quoted literal with single quotes doubled, so Bob's is written
            ' as 'Bob''s'; a DBNull value becomes an empty string through ToString.
            sSQL &= " '" & dr.Item("Template_Name").ToString.Replace("'", "''") & "' "
            sSQL &= ", '" & dr.Item("Template_File_Name").ToString.Replace("'", "''") & "' "
            sSQL &= ", '" & dr.Item("Template_File_Type").ToString.Replace("'", "''") & "' "
            sSQL &= ", '" & dr.Item("Template_Category").ToString.Replace("'", "''") & "' "
            sSQL &= ", '" & dr.Item("Template_Contents").ToString.Replace("'", "''") & "' "
            sSQL &= ");"

            ' A fresh csData object is created for each insert statement.
            cDataTempNew = New csData
            cDataTempNew.ConnVistaDB = cGlobals.Conn
            cDataTempNew.SQL = sSQL
            cDataTempNew.UpdateDataVistaDB()
        Next

        Label2.Text = "Updating Search Settings"
        Refresh()

        cDataTempClean = New csData
        cDataTempClean.ConnVistaDB = cGlobals.ConnLocal
        cDataTempClean.SQL = "Select * from tblSearchSettings"
        cDataTempClean.FillDataTableVistaDBClean()
        ' dtTemplates now holds the search settings rows; the template rows are no longer needed.
        dtTemplates = cDataTempClean.DataOut


        cDataTempNew = New csData
        cDataTempNew.ConnVistaDB = cGlobals.Conn
        cDataTempNew.SQL = "Delete from tblSearchSettings"
        cDataTempNew.UpdateDataVistaDB()

        i = 0
        For i = 0 To dtTemplates.Rows.Count - 1
            sSQL = ""
            dr = dtTemplates.Rows(i)
            sSQL &= "Insert Into tblSearchSettings "
            sSQL &= "(  "
            sSQL &= vbTab & "SearchTable "
            sSQL &= vbTab & ", SearchField "
            sSQL &= vbTab & ", DisplayAs "
            sSQL &= ") "
            sSQL &= "        VALUES "
            sSQL &= "(  "
            sSQL &= " '" & dr.Item("SearchTable").ToString.Replace("'", "''") & "' "
            sSQL &= ", '" & dr.Item("SearchField").ToString.Replace("'", "''") & "' "
            sSQL &= ", '" & dr.Item("DisplayAs").ToString.Replace("'", "''") & "' "
            sSQL &= ");"

            cDataTempNew = New csData
            cDataTempNew.ConnVistaDB = cGlobals.Conn
            cDataTempNew.SQL = sSQL
            cDataTempNew.UpdateDataVistaDB()
        Next


        Label2.Text = "Update Complete"
        Refresh()
        ' End stops the whole process once the message is closed, so no code after UpdateSystem's
        ' call site runs.
        MessageBox.Show("Update Complete")
        End
    End Sub

    ''' <summary>
    ''' Reads a table from the XML file under the Data folder next to the executable; any failure is
    ''' swallowed and Nothing is returned.
    ''' </summary>
    Public Function FillDataTable(ByVal sSQL As String) As DataTable
        Dim dt As DataTable = Nothing
        Try
            Dim dt_out As New DataTable("Out")
            dt_out.ReadXml(AppDomain.CurrentDomain.BaseDirectory & "\Data\PCInvXE.xml")
            dt = dt_out

        Catch
            Err.Clear()
        End Try
        Return dt
    End Function

    ''' <summary>
    ''' The shared data folder is created, and the database copied into it, only when the folder
    ''' does not exist yet, so an existing database is not overwritten.
    ''' </summary>
    Private Sub CheckFolders()
        If Directory.Exists(System.Environment.GetFolderPath(System.Environment.SpecialFolder.Personal) & "\EvraTix Backups") = False Then
            Directory.CreateDirectory(System.Environment.GetFolderPath(System.Environment.SpecialFolder.Personal) & "\EvraTix Backups")
        End If

        If Directory.Exists(System.Environment.GetFolderPath(System.Environment.SpecialFolder.CommonApplicationData) & "\EvraTix") = False Then
            Directory.CreateDirectory(System.Environment.GetFolderPath(System.Environment.SpecialFolder.CommonApplicationData) & "\EvraTix")
            File.Copy(AppDomain.CurrentDomain.BaseDirectory & "Data\PCInvXE.vdb3", System.Environment.GetFolderPath(System.Environment.SpecialFolder.CommonApplicationData) & "\EvraTix\PCInvXE.vdb3")
        End If
        ' The print and report parts write their data files into EvraTix\Data.
        Directory.CreateDirectory(System.Environment.GetFolderPath(System.Environment.SpecialFolder.CommonApplicationData) & "\EvraTix\Data")
        ' The True argument overwrites any earlier copy, so each run refreshes the clean database,
        ' which is saved under the .vdb4 name.
        File.Copy(AppDomain.CurrentDomain.BaseDirectory & "Data\PCInvXEClean.vdb3", System.Environment.GetFolderPath(System.Environment.SpecialFolder.CommonApplicationData) & "\EvraTix\PCInvXEClean.vdb4", True)
    End Sub

    ''' <summary>
    ''' A non-empty ErrorReturn from reading tblSystem is taken as a missing table: it is created
    ''' holding version 2.90 and the update runs from 2.9. Otherwise the first column of the first
    ''' row is passed on as the version.
    ''' </summary>
    Private Function VerifyVersion() As Boolean
        Dim blnReturn As Boolean = True
        Dim cGlobals As csGlobal
        Dim drOut As DataRow = Nothing
        Dim dtTempOut As DataTable = Nothing
        Dim cTempData As csData = New csData
        cGlobals = New csGlobal
        Dim sSQL As String = ""

        Label2.Text = "Checking Versions"
        Refresh()

        cTempData.ConnVistaDB = cGlobals.Conn
        cTempData.SQL = "Select Top 1 * From tblSystem"
        cTempData.FillDataTableVistaDB()

        If cTempData.ErrorReturn <> "" Then
            cTempData = New csData
            cTempData.ConnVistaDB = cGlobals.Conn
            sSQL = sSQL & "CREATE TABLE [tblSystem]" & vbCrLf
            sSQL = sSQL & "(" & vbCrLf
            sSQL = sSQL & "[DatabaseVersion] DECIMAL," & vbCrLf
            sSQL = sSQL & "[ApplicationVersion] DECIMAL" & vbCrLf
            sSQL = sSQL & ");" & vbCrLf
            ' The create and insert are sent as one batch, so the new table starts with exactly
            ' one row.
            sSQL = sSQL & "INSERT [tblSystem]  VALUES (2.90,2.90);" & vbCrLf

            cTempData.SQL = sSQL
            cTempData.UpdateDataVistaDB()

            UpdateSystem(2.9)
        Else
            dtTempOut = cTempData.DataOut
            ' Rows(0) expects tblSystem to hold at least one row; an empty table makes this line
            ' throw.
            drOut = dtTempOut.Rows(0)
            UpdateSystem(CDbl(drOut(0)))
        End If


        Return blnReturn
    End Function

    Private Sub FillProcs()
        Dim cGlobals As New csGlobal

        cDataProcs.ConnVistaDB = cGlobals.ConnLocal
        ' DropProcs treats each Name returned by this TypeID 14 filter as a procedure name.
        cDataProcs.SQL = "Select Name from [database schema] Where TypeID = 14"
        cDataProcs.FillDataTableVistaDBClean()
        dtProcs = cDataProcs.DataOut
    End Sub

    Private Sub frmUpdateDatabase_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    End Sub

    Private Sub DropProcs()
        Dim cData As New csData
        Dim cGlobals As New csGlobal
        Dim dr As DataRow = Nothing
        Dim i As Integer = 0

        For i = 0 To dtProcs.Rows.Count - 1
            dr = dtProcs.Rows(i)
            cData = New csData
            cData.ConnVistaDB = cGlobals.Conn
            ' The name is appended unbracketed, exactly as stored in the schema table.
            cData.SQL = "DROP PROCEDURE " & dr.Item(0).ToString
            cData.UpdateDataVistaDB()
            cData = Nothing
        Next
    End Sub

    Private Sub CreateProcs()
        Dim sFile As String = "Create_Procs.vsql3"
        Dim sData As String = ""
        Dim cData As csData
        Dim cGlobals As New csGlobal
        Dim sError As String = ""
        ' Failure is reported through sError rather than by the return value, which then holds the
        ' same message.
        sData = GetFileContents(AppDomain.CurrentDomain.BaseDirectory & "Data\" & sFile, sError)
        ' A script that cannot be read stops the update with its error, so the error text is never
        ' run as SQL and the update is not reported as complete.
        If sError <> "" Then
            MessageBox.Show(sError)
            End
        End If
        cData = New csData
        cData.ConnVistaDB = cGlobals.Conn
        cData.SQL = sData
        ' The whole script file is sent as a single batch on the Conn connection.
        cData.UpdateDataVistaDB()
        cData = Nothing
    End Sub

    ''' <summary>
    ''' Doubled backslashes are collapsed and a "Data Source = " prefix is removed, so
    ''' "C:\\App\\x.sql" becomes "C:\App\x.sql". On any exception the message is both returned and
    ''' stored in ErrInfo, so callers must test ErrInfo to tell an error from real file contents.
    ''' </summary>
    Public Function GetFileContents(ByVal FullPath As String, Optional ByRef ErrInfo As String = "") As String

        Dim strContents As String
        Dim objReader As StreamReader
        Try
            objReader = New StreamReader(FullPath.Replace("\\", "\").Replace("Data Source = ", ""))
            strContents = objReader.ReadToEnd()
            objReader.Close()
            Return strContents
        Catch Ex As Exception
            ErrInfo = Ex.Message
            Return ErrInfo
        End Try

    End Function

    ''' <summary>
    ''' Shown fires after the form is first displayed, so the status label is visible while the
    ''' long-running update works.
    ''' </summary>
    Private Sub frmUpdateDatabase_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        CheckFolders()
        ' The copied database is still a version 3 file; it is turned into the .vdb4 file that
        ' every query below opens.
        Dim cGlobals As New csGlobal
        Dim cData As New csData
        cData.ConnVistaDB = cGlobals.Conn
        cData.VerifyFileName3to4()
        VerifyVersion()
    End Sub
End Class
