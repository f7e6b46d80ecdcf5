' Lets the user review and send a quote by email with an attached file. The caller sets EMailTo
' and Attachment, then calls SetProperties, which loads settings, fills the body template and the
' To and attachment boxes; showing the form then runs Load, which copies the sender, subject and
' filled body into the editor. The send button builds a csEmail from the settings and from
' whatever the user edited.
Imports Settings

Public Class frmEmailQuote

    ''' <summary>
    ''' Replaced and loaded in SetProperties, so that call must come before Load and before sending.
    ''' </summary>
    Private cSettings As New Settings.csSettings
    Private sEMailTo As String = ""
    Private sAttachment As String = ""
    Private sBody As String = ""
    Private sBodyOut As String = ""

    Public WriteOnly Property EMailTo() As String
        Set(ByVal sValue As String)
            sEMailTo = sValue
        End Set
    End Property
    Public WriteOnly Property Attachment() As String
        Set(ByVal sValue As String)
            sAttachment = sValue
        End Set
    End Property

    Private Sub frmEmailQuote_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        With cSettings
            txtEmailQuoteFrom.Text = .Invoice_Email_From
            txtEmailQuoteSubject.Text = .Quote_Email_Subject
            ' sBodyOut is still empty here unless SetProperties ran before the form was shown.
            txtEmailQuoteBody.BodyHtml = sBodyOut
        End With
    End Sub
    Public Sub SetProperties(ByVal sCustomerName As String, ByVal sDateDue As String, ByVal sBalance As String, ByVal sInvNumber As String)
        cSettings = New csSettings
        cSettings.SelectSettings()
        sBody = cSettings.Quote_Email_Body
        ' Each Replace swaps every occurrence of its placeholder, so "Quote {Quote_Number}" with
        ' sInvNumber "1042" becomes "Quote 1042".
        sBodyOut = sBody.Replace("{Customer_Name}", sCustomerName.ToString).Replace("{Date_Due}", sDateDue.ToString).Replace("{Balance_Due}", sBalance.ToString).Replace("{Quote_Number}", sInvNumber.ToString)
        ' Reads sEMailTo, so EMailTo must be set before this call or the box and caption stay
        ' blank.
        txtEmailQuoteTo.Text = sEMailTo
        txtEmailQuoteAttachment.Text = sAttachment
        Me.Text = "Email Quote to " & sEMailTo
    End Sub

    Private Sub cmdPreviewQuote_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPreviewQuote.Click
        ' Opens the attachment path with the shell's default handler for that file type.
        System.Diagnostics.Process.Start(txtEmailQuoteAttachment.Text)
    End Sub
    Private Sub tsbClostProducts_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbClostProducts.Click
        Me.Close()
    End Sub
    Private Sub tsbEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbEdit.Click
        Dim csEmail As New csEmail
        ' A custom server takes host, login, port, sender and SSL from settings; otherwise csEmail
        ' supplies its own defaults.
        If cSettings.Email_Custom_Server Then
            csEmail.sHost = cSettings.Invoice_Email_Server
            csEmail.sUserName = cSettings.Email_Username
            csEmail.sPassword = cSettings.Email_Password
            csEmail.iPort = cSettings.Invoice_Email_Port
            csEmail.sEmailFrom = cSettings.Invoice_Email_From
            csEmail.bSSL = cSettings.SMTP_SSL
        Else
            csEmail.defaultSettings()
        End If
        csEmail.sEmailCCMyself = cSettings.Email_CC_Myself
        csEmail.sEmailFromName = cSettings.Company_Name
        ' The reply-to address comes from the editable From box, not straight from settings.
        csEmail.sEmailReplyTo = txtEmailQuoteFrom.Text
        csEmail.sEmailTo = txtEmailQuoteTo.Text
        csEmail.sSubject = txtEmailQuoteSubject.Text
        csEmail.sBody = txtEmailQuoteBody.BodyHtml
        csEmail.NewEmail()
        csEmail.AddAttachment(txtEmailQuoteAttachment.Text)
        csEmail.SendEmail()
        ' A non-empty sError after SendEmail is the only failure signal checked.
        If csEmail.sError <> "" Then
            MessageBox.Show("Error sending email:" & vbCrLf & vbCrLf & csEmail.sError)
        Else
            MessageBox.Show("Email sent.")
        End If
    End Sub
End Class
