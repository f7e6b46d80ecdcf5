Partial Public Class frmMain
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

#Region " Database Update Methods "
    ''' <summary>
    ''' Runs one statement or batch on the current database. An error from the database is thrown,
    ''' so a step that may fail on a rerun goes through runTryCatchSQLUpdate or TryAddColumn.
    ''' </summary>
    Private Sub runSQLUpdate(ByVal sSQL As String)
        Dim cData As New csData
        Dim cGlobals As New GarnoNex.csGlobal

        cData.ConnVistaDB = cGlobals.Conn
        cData.SQL = sSQL
        cData.UpdateDataVistaDB()
        If cData.ErrorReturn <> "" Then
            Throw New ApplicationException(cData.ErrorReturn)
        End If
    End Sub

    ''' <summary>
    ''' Runs the first statement; only if it fails is the second run, and an empty second means
    ''' the failure is passed over. So a probe that fails while a table or column is missing
    ''' creates it, and a create or drop that fails because it has already been done is ignored.
    ''' </summary>
    Private Sub runTryCatchSQLUpdate(ByVal sFirstSQL As String, ByVal sSecondSQL As String)
        Try
            runSQLUpdate(sFirstSQL)
        Catch
            If sSecondSQL <> "" Then
                runSQLUpdate(sSecondSQL)
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Adds a column; on a database that already has it the ALTER TABLE fails, and the failure is
    ''' passed over.
    ''' </summary>
    Private Sub TryAddColumn(ByVal sAlterSQL As String)
        runTryCatchSQLUpdate(sAlterSQL, "")
    End Sub
#End Region

End Class
