' Converts a numeric string to words by splitting it into whole rupees and a paise part, and
' passing the rupees to General_Class.NumToWord with the requested Type.
Imports System.Data.SqlClient
Imports BL
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors.Controls

Partial Public Class GUI_Voucher
    Inherits DevExpress.XtraEditors.XtraForm

#Region "NumberToWords"


    Function NumberToWord(Number As String, Type As String) As String
        Dim RupeesWord, paiseWord As String
        Dim Rupees, Paise As Integer
        Dim Word As String = ""
        Try
            ' Fix truncates toward zero, so "125.50" gives 125 rupees.
            Rupees = Fix(Val(Number))
            Paise = Val(Number.Replace(CInt(Number) & ".", ""))
            RupeesWord = General_Class.NumToWord(Rupees, Type)
            paiseWord = ""
            ' Paise keeps only its first two digits, so 123 becomes 12.
            If Paise.ToString.Length > 2 Then
                Paise = Val(Paise.ToString.Substring(0, 2))
            End If
            If Type.ToUpper.Contains("TAMIL") Then
                If Paise <> 0 Then
                End If
            Else
                If Paise <> 0 Then
                End If
            End If
            Word = RupeesWord + paiseWord
        Catch ex As Exception

        End Try
        ' If any step throws, Word is still the empty string it started as.
        Return Word
    End Function
#End Region
End Class
