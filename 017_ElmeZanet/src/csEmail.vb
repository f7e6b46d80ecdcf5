''' <summary>
''' Sends one e-mail for the e-mail screens. For now only its shell: the members the screens call,
''' which do nothing yet.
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

    Public Sub New()
    End Sub

    Public Sub defaultSettings()
    End Sub

    Public Sub NewEmail()
    End Sub

    Public Sub AddAttachment(ByVal sPath As String)
    End Sub

    Public Sub SendEmail()
    End Sub
End Class
