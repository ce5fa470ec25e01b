' Stand-in for the SMS gateway behind General_Class.Send_sms: nothing is sent; each message is kept in
' Received and appended, one line "number<TAB>text", to ~/SMS/received.txt.
Imports System.IO

Public Class Gateway
    Public Shared ReadOnly Received As New List(Of String)

    Public Shared Function Send(ByVal Number As String, ByVal Text As String) As Boolean
        Dim Line = Number & vbTab & Text
        Received.Add(Line)
        Dim Folder = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "SMS")
        Directory.CreateDirectory(Folder)
        File.AppendAllText(Path.Combine(Folder, "received.txt"), Line & Environment.NewLine)
        Return True
    End Function
End Class
