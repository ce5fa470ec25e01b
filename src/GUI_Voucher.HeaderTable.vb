' Builds the values printed in voucher header fields. A stored header query or a formula is turned
' into SQL and run through SingleString, or through SingleObject for images. Find/replace pairs
' and a prefix and suffix are then applied to the result. Get_HeaderTable reads form state:
' _PPaperRows, T_VNo and the tag of MAINFORM.CompanyName. Two helpers turn stored alignment codes
' into a StringFormat and spell out a numeric string digit by digit.
Imports System.Drawing.Printing
Imports Microsoft.Reporting.WinForms
Imports DevExpress.Spreadsheet
Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraNavBar
Imports DevExpress.XtraGrid
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraSpreadsheet.Commands
Imports DevExpress.XtraSpreadsheet.Model
Imports DevExpress.XtraSplashScreen
Imports DevExpress.XtraSpreadsheet
Imports DevExpress.Data.Linq
Imports DevExpress.Data
Imports Microsoft.SqlServer.Management.Smo
Imports MySql.Data.MySqlClient
Imports DevExpress.XtraCharts
Imports CyneRen.General_Class

Partial Public Class GUI_Voucher
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' ValueType decides how the #Rep1# and #Rep2# placeholders in HeaderQuery(ID) are filled.
    ''' "Image" returns the raw object at once, so no find/replace, prefix or suffix is applied to
    ''' it.
    ''' </summary>
    Public Function Get_HeaderTable(ByVal ID As Integer, ByVal ValueType As String, ByVal NumDecimal As Integer, ByVal DateFormat As String, ByVal Prefix As String, ByVal Suffix As String, ByVal Find1 As String, ByVal Replace1 As String, ByVal Find2 As String, ByVal Replace2 As String, ByVal Formula As Boolean, ByVal Formulatype As String, ByVal Formulaexpression As String, ByVal No_To_Word As String, ByVal PageNo As String) As Object
        Dim Rt As String = ""
        PageNo = Val(PageNo)
        Formulaexpression = Formulaexpression.Replace("আ", "'")
        ' #rows# becomes the row count through this page and #brows# the count before it, e.g. 20
        ' paper rows on page 3 give 60 and 40.
        Formulaexpression = Formulaexpression.Replace("#rows#", Val(_PPaperRows) * PageNo)
        Formulaexpression = Formulaexpression.Replace("#brows#", Val(_PPaperRows) * (PageNo - 1))
        If ValueType = "Date" Then
            ' Only the text before the first period is kept, with its parentheses removed, e.g.
            ' "(a).b" becomes "a". That text is then used as the Convert style argument.
            DateFormat = DateFormat.Split(".")(0).ToString.Replace(")", "").Replace("(", "")
            Rt = HeaderQuery(ID).Replace("#Rep1#", "Convert(Varchar(50),").Replace("#Rep2#", "," + DateFormat + ")")
            Rt = SingleString(Rt)
        ElseIf ValueType = "Number" Then
            If Formula = True Then
                ' Single quotes are doubled so the voucher number stays a valid SQL string
                ' literal.
                Formulaexpression = Formulaexpression.Replace("#vno#", "'" & T_VNo.Replace("'", "''") & "'")
                Formulaexpression = Formulaexpression.Replace("#companyid#", "'" & Val(MAINFORM.CompanyName.Tag) & "'")
                Rt = SingleString(Formulaexpression)
            Else
                ' NumDecimal sets the scale, e.g. 2 gives Convert(Decimal(15,2), column).
                Rt = HeaderQuery(ID).Replace("#Rep1#", "Convert(Decimal(15," & NumDecimal & "),").Replace("#Rep2#", ")")
                Rt = SingleString(Rt)
            End If
        ElseIf ValueType = "Image" Then
            Rt = HeaderQuery(ID).Replace("#Rep1#", "").Replace("#Rep2#", "")
            Return SingleObject(Rt)
        ElseIf ValueType = "Text" Then
            If Formula = True Then
                Formulaexpression = Formulaexpression.Replace("#vno#", "'" & T_VNo.Replace("'", "''") & "'")
                Formulaexpression = Formulaexpression.Replace("#companyid#", "'" & Val(MAINFORM.CompanyName.Tag) & "'")
                Rt = SingleString(Formulaexpression)
            Else
                Rt = HeaderQuery(ID).Replace("#Rep1#", "").Replace("#Rep2#", "")
                Rt = SingleString(Rt)
            End If
        Else
            Rt = HeaderQuery(ID).Replace("#Rep1#", "").Replace("#Rep2#", "")
            Rt = SingleString(Rt)
        End If
        ' A null result returns an empty string, which skips the find/replace steps and the prefix
        ' and suffix.
        If Rt Is Nothing Then Return ""
        If Find1 <> "" Then
            Rt = Rt.Replace(Find1, Replace1)
        End If
        If Find2 <> "" Then
            Rt = Rt.Replace(Find2, Replace2)
        End If

        ' Here Prefix "TAMIL" only marks the language for number-to-word output, so neither it nor
        ' Suffix is added.
        If No_To_Word.ToUpper = "TRUE" And Prefix.ToUpper = "TAMIL" Then
            Rt = Rt
        Else
            Rt = Prefix + Rt + Suffix
        End If

        Return Rt
    End Function
    ''' <summary>
    ''' Each argument is a numeric code cast straight to its enum, so text that is not numeric
    ''' yields 0.
    ''' </summary>
    Public Function Stringformat(ByVal Horizantal As String, ByVal Vertical As String, ByVal Direction As String) As System.Drawing.StringFormat
        Dim Sformat As New System.Drawing.StringFormat
        Sformat.Alignment = CInt(Val(Horizantal))
        Sformat.LineAlignment = CInt(Val(Vertical))
        Sformat.FormatFlags = CInt(Val(Direction))
        Return Sformat
    End Function

    Public Function NumToWords(ByVal Text As String, ByVal Type As String) As String
        Dim Rt As String = ""
        If IsNumeric(Text) = True Then
            ' Each character is looked up separately, so "12" gives two words, each followed by a
            ' space.
            For i As Integer = 0 To Text.Length - 1
                Dim St As Char = Text(i)
                Dim Datas As String = St.ToString
                If Type.ToUpper = "TAMIL" Then
                    Rt = Rt & TMoneyList(Datas) & " "

                Else
                    Rt = Rt & MoneyList(Datas) & " "
                End If

            Next
        Else
            ' Text that is not numeric is returned unchanged.
            Return Text
        End If
        Return Rt
    End Function
End Class
