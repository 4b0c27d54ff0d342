Option Strict Off
Option Explicit On
Module OLMainMdl
    Public Const RegistryKeyString As String = "SMSStandAlone"
    Public Const EVAL_ACCOUNT As String = "Evaluation"

    Public Const MAXMSG As Short = 459
    ''' <summary>
    ''' Set elsewhere to the main form; the templates dialog writes the chosen template into its
    ''' Text1 box.
    ''' </summary>
    Public myFrmRef As OLMain
    Public Account As String
    Public Password As String
    Public EMailAddress As String
    Public MailServer As String
    Public FromName As String
    Public AppPath As String = My.Application.Info.DirectoryPath
    Public AllowEvaluation As Short

    ''' <summary>
    ''' Per-user template file that OLTSSMSTemplates reads and rewrites as pairs of label and text
    ''' lines.
    ''' </summary>
    Public TemplateFileName As String = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\" & "TSSMSTemplates.txt"
    Public ContactsDirectory As String = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData)
    Public MailAddressString As String = "sms@sms.example"

    ''' <summary>
    ''' Reverses MyEncrypt: each pair of hex digits becomes a byte, and the key character at the
    ''' same cycling position is subtracted from it. Empty input gives an empty result.
    ''' </summary>
    Public Function MyDecrypt(ByRef inpw As String) As String
        Dim inp() As Byte
        Dim pw As String
        Dim v As Short
        Dim i, n As Integer
        pw = "ENCRYPTION-KEY-PLACEHOLDER-000000" '-- the key
        v = 1

        n = Len(inpw)
        ReDim inp(n \ 2 - 1)
        For i = 1 To n Step 2
            inp(i \ 2) = CType("&H" & Mid(inpw, i, 2), Byte)
        Next
        MyDecrypt = ""
        For i = 0 To UBound(inp)
            MyDecrypt = MyDecrypt & Chr(inp(i) - Asc(Mid(pw, v, 1)))
            v = v + 1
            ' The key position wraps after 32 characters, as in MyEncrypt, so both functions pair
            ' each character with the same key character.
            If v > 32 Then v = 1
        Next
    End Function

    ''' <summary>
    ''' Adds each input character's code to the code of the next key character, then writes each sum
    ''' as hex, so a sum of 200 becomes C8.
    ''' </summary>
    Public Function MyEncrypt(ByRef inpw As String) As String
        Dim pw, s As String
        Dim v, i As Integer

        pw = "ENCRYPTION-KEY-PLACEHOLDER-000000" '-- the key
        v = 1                                   '-- index through pw
        s = ""
        For i = 1 To Len(inpw)                   '-- string to be encrypted
            s = s & Chr(Asc(Mid(inpw, i, 1)) + Asc(Mid(pw, v, 1)))
            v = v + 1
            If v > 32 Then v = 1
        Next
        MyEncrypt = ""
        For i = 1 To Len(s)
            MyEncrypt = MyEncrypt & Hex(Asc(Mid(s, i, 1)))
        Next
    End Function
End Module
