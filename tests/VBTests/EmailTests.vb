Imports System.Diagnostics
Imports System.Windows.Forms

''' <summary>
''' The e-mail screens, joined from the invoice and quote screens, send through a local SMTP server
''' (Debian's python3-aiosmtpd) that keeps what it receives in a mail folder. They open windows, so
''' they need a display (xvfb-run).
''' </summary>
Public Class EmailTests

    ''' <summary>
    ''' The invoice's Email button opens the e-mail screen filled from the invoice's controls and the
    ''' template; sent through the settings' own server, the message arrives with the company as
    ''' sender, the typed sender as reply-to, a copy to the sender and the attachment.
    ''' </summary>
    <Fact>
    Public Sub InvoiceEmailIsFilledFromTheInvoiceAndReceived()
        Using server As New SmtpServer()
            SaveSettings(server.Port, True, "Dear {Customer_Name}, invoice {Invoice_Number} of {Balance_Due} is due {Date_Due}. {Unknown}")
            Dim sFile As String = Path.Combine(NewFolder(), "Invoice 1001.pdf")
            IO.File.WriteAllText(sFile, "invoice file")

            Using f As New ElmeZa.net.frmInvoice()
                f.Show()
                Find(f, "txtCustomer_Email").Text = "ann@customer.test"
                Find(f, "txtCustConName").Text = "Ann Lee"
                Find(f, "txtInvoiceNumber").Text = "1001"
                Find(f, "lblBalance").Text = "12.50"
                Dim sDue As String = Find(f, "dtDateDue").Text
                Click(f, "Email Invoice")
                Using fEmail As ElmeZa.net.frmEmailInvoice = Application.OpenForms.OfType(Of ElmeZa.net.frmEmailInvoice)().Single()
                    Assert.Equal("ann@customer.test", Find(fEmail, "txtEmailInvoiceTo").Text)
                    Assert.Equal("Dear Ann Lee, invoice 1001 of 12.50 is due " & sDue & ". {Unknown}", fEmail.sBodyOut)
                    Assert.True(ElmeZa.net.frmEmailInvoice.SendEmail("me@company.test", "ann@customer.test", "Invoice 1001", fEmail.sBodyOut, sFile, False))
                End Using
            End Using

            Dim sMail As String = server.Mails().Single()
            Assert.Contains("From: ""My Company"" <sender@example.com>", sMail)
            Assert.Contains("Reply-To: me@company.test", sMail)
            Assert.Contains("To: ann@customer.test", sMail)
            Assert.Contains("Cc: sender@example.com", sMail)
            Assert.Contains("Subject: Invoice 1001", sMail)
            Assert.Contains("text/html", sMail)
            Assert.Contains("Dear Ann Lee, invoice 1001", sMail)
            Assert.Contains("name=""Invoice 1001.pdf""", sMail)
            Assert.Contains(Convert.ToBase64String(IO.File.ReadAllBytes(sFile)), sMail)
        End Using
    End Sub

    ''' <summary>
    ''' The quote's Email button opens the quote e-mail screen; its Send goes through the settings'
    ''' default server (no custom server) with the settings' sender, the quote subject and the file
    ''' named in the attachment box, and says so; no copy is sent when none is asked for.
    ''' </summary>
    <Fact>
    Public Sub QuoteEmailIsSentFromItsScreenAndReceived()
        Using server As New SmtpServer()
            SaveSettings(server.Port, False, "")
            Dim sFile As String = Path.Combine(NewFolder(), "Quote 7.pdf")
            IO.File.WriteAllText(sFile, "quote file")
            Dim shown As New List(Of Form)

            Using f As New ElmeZa.net.frmQuote()
                f.Show()
                Find(f, "txtCustomer_Email").Text = "bob@customer.test"
                Find(f, "txtCustConName").Text = "Bob Ray"
                Find(f, "txtQuoteNumber").Text = "7"
                Click(f, "Email Quote")
                Using fEmail As ElmeZa.net.frmEmailQuote = Application.OpenForms.OfType(Of ElmeZa.net.frmEmailQuote)().Single()
                    Assert.Equal("bob@customer.test", Find(fEmail, "txtEmailQuoteTo").Text)
                    Find(fEmail, "txtEmailQuoteAttachment").Text = sFile
                    Answering(shown, Sub() CType(Find(fEmail, "tsFormMenu"), ToolStrip).Items("tsbEdit").PerformClick())
                End Using
            End Using

            Assert.Single(shown)
            Dim sMail As String = server.Mails().Single()
            Assert.Contains("From: ""My Company"" <sender@example.com>", sMail)
            Assert.Contains("Reply-To: sender@example.com", sMail)
            Assert.Contains("X-RcptTo: bob@customer.test" & vbLf, sMail)
            Assert.Contains("Subject: Quote", sMail)
            Assert.Contains("Dear Bob Ray, quote 7", sMail)
            Assert.Contains("name=""Quote 7.pdf""", sMail)
        End Using
    End Sub

    ''' <summary>
    ''' A send to a server that does not answer shows the error and returns False.
    ''' </summary>
    <Fact>
    Public Sub SendToAnUnreachableServerShowsTheErrorAndReturnsFalse()
        Fresh()
        SaveSettings(FreePort(), True, "")
        Dim shown As New List(Of Form)
        Dim bSent As Boolean = True
        Answering(shown, Sub() bSent = ElmeZa.net.frmEmailInvoice.SendEmail("me@company.test", "ann@customer.test", "Invoice", "body", "", False))
        Assert.False(bSent)
        Assert.Single(shown)
    End Sub

    ''' <summary>
    ''' Points the settings of a fresh database at the local server; frmEmailInvoice keeps its
    ''' settings from its first use, so they are read again.
    ''' </summary>
    Private Shared Sub SaveSettings(ByVal iPort As Integer, ByVal bCustomServer As Boolean, ByVal sInvoiceBody As String)
        Dim cSettings As New Settings.csSettings
        cSettings.SelectSettings()
        cSettings.Email_Custom_Server = bCustomServer
        cSettings.Email_CC_Myself = bCustomServer
        cSettings.Invoice_Email_Server = "127.0.0.1"
        cSettings.Invoice_Email_Port = iPort
        cSettings.Invoice_Email_Body = sInvoiceBody
        cSettings.Quote_Email_Body = "Dear {Customer_Name}, quote {Quote_Number}."
        cSettings.UpdateSettings()
        Assert.Equal("", cSettings.ErrorReturn)
        CType(GetType(ElmeZa.net.frmEmailInvoice).GetField("cSettings", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static).GetValue(Nothing), Settings.csSettings).SelectSettings()
    End Sub

    ''' <summary>
    ''' Runs the action while a timer closes every message box it shows, keeping them in shown.
    ''' </summary>
    Private Shared Sub Answering(ByVal shown As List(Of Form), ByVal action As Action)
        Using timer As New Timer With {.Interval = 200}
            AddHandler timer.Tick, Sub()
                                       For Each box As Form In Application.OpenForms.Cast(Of Form)().Where(Function(fm) fm.Modal).ToList()
                                           shown.Add(box)
                                           box.Close()
                                       Next
                                   End Sub
            timer.Start()
            action()
        End Using
    End Sub

    Private Shared Function Find(ByVal f As Control, ByVal sName As String) As Control
        Return f.Controls.Find(sName, True).Single()
    End Function

    ''' <summary>
    ''' Clicks the ribbon button with this caption.
    ''' </summary>
    Private Shared Sub Click(ByVal f As Control, ByVal sCaption As String)
        Dim buttons As IEnumerable(Of Control) = f.Controls.Cast(Of Control)()
        Do While buttons.Any()
            Dim button As Button = buttons.OfType(Of Button)().FirstOrDefault(Function(b) b.Text = sCaption)
            If button IsNot Nothing Then
                button.PerformClick()
                Return
            End If
            buttons = buttons.SelectMany(Function(c) c.Controls.Cast(Of Control)()).ToList()
        Loop
        Throw New ArgumentException(sCaption)
    End Sub

    Private Shared Function FreePort() As Integer
        Dim listener As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        listener.Start()
        FreePort = CType(listener.LocalEndpoint, Net.IPEndPoint).Port
        listener.Stop()
    End Function

    ''' <summary>
    ''' The local SMTP server on a free port of 127.0.0.1, over a fresh database; each message it
    ''' receives is a file in its mail folder. Disposing stops it.
    ''' </summary>
    Private Class SmtpServer
        Implements IDisposable

        Public ReadOnly Port As Integer = FreePort()
        Private ReadOnly sBox As String = Path.Combine(NewFolder(), "mail")
        Private ReadOnly p As Process

        Public Sub New()
            Fresh()
            p = Process.Start(New ProcessStartInfo("/usr/bin/python3", "-m aiosmtpd -n -l 127.0.0.1:" & Port & " -c aiosmtpd.handlers.Mailbox """ & sBox & """") With {.UseShellExecute = False})
            For i As Integer = 1 To 100
                Try
                    Using New Net.Sockets.TcpClient("127.0.0.1", Port)
                    End Using
                    Return
                Catch ex As Net.Sockets.SocketException
                    Threading.Thread.Sleep(100)
                End Try
            Next
        End Sub

        Public Function Mails() As String()
            Return Directory.GetFiles(Path.Combine(sBox, "new")).Select(Function(s) IO.File.ReadAllText(s)).ToArray()
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            p.Kill()
            p.WaitForExit()
        End Sub
    End Class
End Class
