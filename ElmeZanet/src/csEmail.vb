''' <summary>
''' Sends one e-mail for the e-mail screens: set the server (or call defaultSettings) and the
''' message fields, then NewEmail, AddAttachment and SendEmail. A failure lands in sError.
''' </summary>
Public Class csEmail
    Public sHost As String = ""
    Public sUserName As String = ""
    Public sPassword As String = ""
    Public iPort As Integer
    Public sEmailFrom As String = ""
    Public bSSL As Boolean
    Public sEmailCCMyself As String = ""
    Public sEmailFromName As String = ""
    Public sEmailReplyTo As String = ""
    Public sEmailTo As String = ""
    Public sSubject As String = ""
    Public sBody As String = ""
    Public sError As String = ""

    Private oMessage As New System.Net.Mail.MailMessage

    ''' <summary>
    ''' The server the settings hold by default (a new database: 127.0.0.1, port 25), without a
    ''' login or SSL, and the settings' sender.
    ''' </summary>
    Public Sub defaultSettings()
        Dim cSettings As New Settings.csSettings
        cSettings.SelectSettings()
        sHost = cSettings.Invoice_Email_Server
        iPort = cSettings.Invoice_Email_Port
        sEmailFrom = cSettings.Invoice_Email_From
    End Sub

    Public Sub NewEmail()
        Try
            oMessage.From = New System.Net.Mail.MailAddress(sEmailFrom, sEmailFromName)
            If sEmailReplyTo <> "" Then oMessage.ReplyToList.Add(sEmailReplyTo)
            oMessage.To.Add(sEmailTo)
            'sEmailCCMyself holds the setting Email_CC_Myself as text
            If sEmailCCMyself = "True" Then oMessage.CC.Add(sEmailFrom)
            oMessage.Subject = sSubject
            oMessage.Body = sBody
            oMessage.IsBodyHtml = True
        Catch ex As Exception
            sError = ex.Message
        End Try
    End Sub

    Public Sub AddAttachment(ByVal sPath As String)
        If IO.File.Exists(sPath) Then oMessage.Attachments.Add(New System.Net.Mail.Attachment(sPath))
    End Sub

    Public Sub SendEmail()
        If sError <> "" Then Exit Sub
        Try
            Dim oSmtp As New System.Net.Mail.SmtpClient(sHost, iPort)
            oSmtp.EnableSsl = bSSL
            If sUserName <> "" Then oSmtp.Credentials = New System.Net.NetworkCredential(sUserName, sPassword)
            oSmtp.Send(oMessage)
        Catch ex As Exception
            sError = ex.Message
            If ex.InnerException IsNot Nothing Then sError &= " " & ex.InnerException.Message
        Finally
            oMessage.Dispose()
        End Try
    End Sub
End Class
