' Builds and sends an invoice email from a form whose sender and subject start from settings
' loaded once by the shared constructor. Callers set EMailTo and Attachment first, then call
' SetProperties, which fills the body template and copies those values into the form's fields.
' Sending goes through the shared SendEmail overloads, which configure a csEmail object from
' settings, attach the file, send it and report the outcome in a message box.
Imports Pavonis.Html.Editor

Public Class frmEmailInvoice

    Shared cSettings As New Settings.csSettings

    ''' <summary>
    ''' Runs once before any instance or shared member is used, so the constructor, GetBody and
    ''' SendEmail all read settings that have already been selected.
    ''' </summary>
    Shared Sub New()
        cSettings.SelectSettings()
    End Sub

    Public Sub New()
        MyBase.New()

        InitializeComponent()

        With cSettings
            txtEmailInvoiceFrom.Text = .Invoice_Email_From
            txtEmailInvoiceSubject.Text = .Invoice_Email_Subject
        End With
    End Sub

    Private sEMailTo As String = ""
    Public WriteOnly Property EMailTo() As String
        Set(ByVal value As String)
            sEMailTo = value
        End Set
    End Property

    Private sAttachment As String = ""
    Public WriteOnly Property Attachment() As String
        Set(ByVal value As String)
            sAttachment = value
        End Set
    End Property

    Public sBodyOut As String = ""

    Private Sub frmEmailInvoice_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Reapplies the body built by SetProperties; if SetProperties was never called, the editor
        ' gets an empty string.
        txtEmailInvoiceBody.BodyHtml = sBodyOut
    End Sub
    ''' <summary>
    ''' EMailTo and Attachment must be assigned before this call, because it copies their current
    ''' values into the form's fields and title.
    ''' </summary>
    Public Sub SetProperties(ByVal sCustomerName As String, ByVal sDateDue As String, ByVal sBalance As String, ByVal sInvNumber As String)


        sBodyOut = GetBody(sCustomerName, sDateDue, sBalance, sInvNumber)

        txtEmailInvoiceBody.BodyHtml = sBodyOut
        txtEmailInvoiceTo.Text = sEMailTo
        txtEmailInvoiceAttachment.Text = sAttachment
        Me.Text = "Email Invoice to " & sEMailTo
    End Sub

    Private Sub cmdPreviewInvoice_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPreviewInvoice.Click
        ' Opens the attachment path with whatever program the shell associates with that file
        ' type.
        System.Diagnostics.Process.Start(txtEmailInvoiceAttachment.Text)
    End Sub

    Private Sub tsbClostProducts_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbClostProducts.Click
        Me.Close()
    End Sub

    Private Sub tsbEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbEdit.Click
        ' Sends whatever is currently on screen, so user edits to from, to, subject and body take
        ' effect; the From box becomes the reply-to address.
        SendEmail(txtEmailInvoiceFrom.Text.Trim, txtEmailInvoiceTo.Text.Trim, txtEmailInvoiceSubject.Text.Trim, txtEmailInvoiceBody.BodyHtml, txtEmailInvoiceAttachment.Text, True)
    End Sub

    Shared Function GetBody(ByVal sCustomerName As String, ByVal sDateDue As String, _
                            ByVal sBalance As String, ByVal sInvNumber As String) As String
        ' Placeholders are replaced literally and case-sensitively, and any others stay as
        ' written; for example, "Dear {Customer_Name}" with "Ann" gives "Dear Ann".
        Return cSettings.Invoice_Email_Body.Replace("{Customer_Name}", sCustomerName).Replace("{Date_Due}", sDateDue).Replace("{Balance_Due}", sBalance).Replace("{Invoice_Number}", sInvNumber)

    End Function

    ''' <summary>
    ''' Sends an email with the default sender and subject from the settings.
    ''' </summary>
    Shared Function SendEmail(ByVal emailTo As String, ByVal body As String, ByVal attachmentPath As String, Optional ByVal showSuccessMessage As Boolean = True) As Boolean
        ' Passing Nothing makes the full overload fall back to the settings' from address and
        ' subject.
        Return SendEmail(Nothing, emailTo, Nothing, body, attachmentPath, showSuccessMessage)
    End Function

    Shared Function SendEmail(ByVal emailFrom As String, ByVal emailTo As String, ByVal subject As String, ByVal body As String, ByVal attachmentPath As String, Optional ByVal showSuccessMessage As Boolean = True) As Boolean
        Dim email As New csEmail()
        If cSettings.Email_Custom_Server Then
            email.sHost = cSettings.Invoice_Email_Server
            email.sUserName = cSettings.Email_Username
            email.sPassword = cSettings.Email_Password
            email.iPort = cSettings.Invoice_Email_Port
            ' With a custom server, the sender address always comes from settings; the emailFrom
            ' argument only sets reply-to.
            email.sEmailFrom = cSettings.Invoice_Email_From
            email.bSSL = cSettings.SMTP_SSL
        Else
            email.defaultSettings()
        End If

        email.sEmailCCMyself = cSettings.Email_CC_Myself

        email.sEmailFromName = cSettings.Company_Name
        ' Only Nothing falls back to settings; an empty string is used as given.
        email.sEmailReplyTo = If(emailFrom Is Nothing, cSettings.Invoice_Email_From, emailFrom)
        email.sEmailTo = emailTo
        email.sSubject = If(subject Is Nothing, cSettings.Invoice_Email_Subject, subject)
        email.sBody = body
        email.NewEmail()

        email.AddAttachment(attachmentPath)
        email.SendEmail()

        ' check for error
        If Not (email.sError = "") Then
            MessageBox.Show("Error sending email:" & vbNewLine & vbNewLine & email.sError)
            Return False

        Else 'if email has been sent
            If showSuccessMessage Then
                MessageBox.Show("Email sent.")
            End If


        End If
        Return True
    End Function

End Class
