Imports System.IO

''' <summary>The bill layouts' members of the data layer: printing a voucher through a layout, layout scripts, amounts in words.</summary>
Partial Public Module General_Class

    ''' <summary>
    ''' Prints a voucher through the default layout (SetDefault) of its kind (BillFor, e.g. "Sales"): the graphical layout
    ''' if the kind has one, else the character layout. Reprint prints the same way.
    ''' </summary>
    Public Sub Set_PrintInfo(ByVal VType As String, ByVal VNo As String, ByVal Reprint As Boolean)
        Dim BillID As Integer = Val(SingleObject("Select Min(ID) From GUI_Page_Settings Where Upper(BillFor)=Upper(@For) And SetDefault=1", "@For", VType))
        If BillID <> 0 Then
            GUI_Voucher.PRINT(VNo, BillID, "PRINT")
            Exit Sub
        End If
        BillID = Val(SingleObject("Select Min(ID) From CUI_Page_Settings Where Upper(BillFor)=Upper(@For) And SetDefault=1", "@For", VType))
        If BillID <> 0 Then
            CUI_Voucher.PRINT(VNo, BillID, "PRINT")
        Else
            MsgBox("No default bill is set for " & VType, MsgBoxStyle.Information)
        End If
    End Sub

    ''' <summary>Makes the graphical layout's preview of a voucher: the document in MAINFORM.PreviewTABOBject (or prints it).</summary>
    Public Sub Set_Print_GUIReportInfo(ByVal BillName As String, ByVal VNo As String, ByVal Preview As Boolean)
        Dim BillID As Integer = Val(SingleObject("Select Min(ID) From GUI_Page_Settings Where Upper(BillName)=Upper(@Name)", "@Name", Trim(BillName)))
        If BillID <> 0 Then GUI_Voucher.PRINT(VNo, BillID, If(Preview, "PreviewOnTab", "PRINT"))
    End Sub

    ''' <summary>The character layout's text pages of a voucher (ReportGen), or with ReportGen False the voucher printed.</summary>
    Public Function Set_Print_CUIReportInfo(ByVal BillName As String, ByVal VNo As String, ByVal ReportGen As Boolean) As String
        Dim BillID As Integer = Val(SingleObject("Select Min(ID) From CUI_Page_Settings Where Upper(BillName)=Upper(@Name)", "@Name", Trim(BillName)))
        If BillID = 0 Then Return ""
        CUI_Voucher.ReportGen = ReportGen
        CUI_Voucher.ReportInfo = ""
        Try
            CUI_Voucher.PRINT(VNo, BillID, "PRINT")
        Finally
            CUI_Voucher.ReportGen = False
        End Try
        Return CUI_Voucher.ReportInfo
    End Function

    ''' <summary>
    ''' Overlays Text on a fixed-width text line: in Width characters from column LeftMargin + LeftCount, aligned by "0.Left",
    ''' "1.Center" or "2.Right" and cut to Width. The line keeps its length.
    ''' </summary>
    Public Function AssignLine(ByVal Line As String, ByVal LeftMargin As Integer, ByVal Text As String, ByVal LeftCount As Integer, ByVal Width As Integer, ByVal Align As String) As String
        Dim Start As Integer = LeftMargin + LeftCount
        If Width <= 0 OrElse Start >= Line.Length Then Return Line
        Text = If(Text, "").Replace(vbCr, " ").Replace(vbLf, " ")
        If Text.Length > Width Then Text = Text.Substring(0, Width)
        Select Case CInt(Val(Align))
            Case 1 : Text = Text.PadLeft((Width + Text.Length) \ 2).PadRight(Width)
            Case 2 : Text = Text.PadLeft(Width)
            Case Else : Text = Text.PadRight(Width)
        End Select
        If Start + Text.Length > Line.Length Then Text = Text.Substring(0, Line.Length - Start)
        Return Line.Substring(0, Start) & Text & Line.Substring(Start + Text.Length)
    End Function

    ''' <summary>
    ''' A whole amount in words, Indian style (crore, lakh, thousand, hundred): 123456 gives "One Lakh Twenty Three Thousand
    ''' Four Hundred Fifty Six". A Type containing "TAMIL" gives the Tamil words.
    ''' </summary>
    Public Function NumToWord(ByVal Number As Long, ByVal Type As String) As String
        Dim Tamil As Boolean = CStr(Type & "").ToUpper.Contains("TAMIL")
        If Number = 0 Then Return If(Tamil, "பூஜ்ஜியம்", "Zero")
        If Number < 0 Then Return If(Tamil, "கழித்தல் ", "Minus ") & NumToWord(-Number, Type)
        Dim Scales() As Long = {10000000, 100000, 1000, 100}
        Dim Names() As String = If(Tamil, {"கோடி", "இலட்சம்", "ஆயிரம்", "நூறு"}, {"Crore", "Lakh", "Thousand", "Hundred"})
        Dim Words As New List(Of String)
        For i As Integer = 0 To Scales.Length - 1
            If Number >= Scales(i) Then
                Words.Add(NumToWord(Number \ Scales(i), Type) & " " & Names(i))
                Number = Number Mod Scales(i)
            End If
        Next
        If Number > 0 Then Words.Add(TwoDigitWord(CInt(Number), Tamil))
        Return String.Join(" ", Words)
    End Function

    Private Function TwoDigitWord(ByVal Number As Integer, ByVal Tamil As Boolean) As String
        Dim Ones() As String = If(Tamil,
            {"", "ஒன்று", "இரண்டு", "மூன்று", "நான்கு", "ஐந்து", "ஆறு", "ஏழு", "எட்டு", "ஒன்பது", "பத்து", "பதினொன்று", "பன்னிரண்டு", "பதின்மூன்று", "பதினான்கு", "பதினைந்து", "பதினாறு", "பதினேழு", "பதினெட்டு", "பத்தொன்பது"},
            {"", "One", "Two", "Three", "Four", "Five", "Six", "Seven", "Eight", "Nine", "Ten", "Eleven", "Twelve", "Thirteen", "Fourteen", "Fifteen", "Sixteen", "Seventeen", "Eighteen", "Nineteen"})
        Dim Tens() As String = If(Tamil,
            {"", "", "இருபது", "முப்பது", "நாற்பது", "ஐம்பது", "அறுபது", "எழுபது", "எண்பது", "தொண்ணூறு"},
            {"", "", "Twenty", "Thirty", "Forty", "Fifty", "Sixty", "Seventy", "Eighty", "Ninety"})
        ' Tamil tens joined to a unit take their joining form: இருபது, இருபத்து ஒன்று.
        Dim TensJoined() As String = {"", "", "இருபத்து", "முப்பத்து", "நாற்பத்து", "ஐம்பத்து", "அறுபத்து", "எழுபத்து", "எண்பத்து", "தொண்ணூற்று"}
        If Number < 20 Then Return Ones(Number)
        If Number Mod 10 = 0 Then Return Tens(Number \ 10)
        Return If(Tamil, TensJoined(Number \ 10), Tens(Number \ 10)) & " " & Ones(Number Mod 10)
    End Function

    ''' <summary>Writes a graphical layout as a script that GUI_Voucher's "Import From" reads back (see Export_Bill).</summary>
    Public Sub exportguibill(ByVal BillName As String)
        Export_Bill("GUI", BillName)
    End Sub

    ''' <summary>Writes a character layout as a script that CUI_Voucher's "Import From" reads back (see Export_Bill).</summary>
    Public Sub exportcuibill(ByVal BillName As String)
        Export_Bill("CUI", BillName)
    End Sub

    ''' <summary>
    ''' Saves a layout (page, lines, fields of Kind_Page/Line/Field_Settings) to a file chosen by the user: one INSERT per
    ''' line, the bill's name and kind as #NBName# and #Billfor#, which the import replaces; lines find their new bill and
    ''' fields their new line by name. Images are not written.
    ''' </summary>
    Private Sub Export_Bill(ByVal Kind As String, ByVal BillName As String)
        Dim Page As DataTable = Get_Datatable("Select * From " & Kind & "_Page_Settings Where BillName=@Name", "@Name", BillName)
        If Page.Rows.Count = 0 Then Exit Sub
        Dim BillID As Integer = Page.Rows(0)("ID")
        Dim NewBill As String = "(Select Max(ID) From " & Kind & "_Page_Settings Where BillName=#NBName#)"
        Dim Script As New List(Of String)
        Script.Add(Script_Insert(Kind & "_Page_Settings", Page.Rows(0), New Dictionary(Of String, String) From {{"BillName", "#NBName#"}, {"BillFor", "#Billfor#"}}))
        For Each Line As DataRow In Get_Datatable("Select * From " & Kind & "_Line_Settings Where Bill_ID=@ID Order By ID", "@ID", BillID).Rows
            Script.Add(Script_Insert(Kind & "_Line_Settings", Line, New Dictionary(Of String, String) From {{"Bill_ID", NewBill}}))
            Dim NewLine As String = "(Select Max(ID) From " & Kind & "_Line_Settings Where Bill_ID=" & NewBill & " And LineHead=" & Script_Value(Line("LineHead")) & " And LineName=" & Script_Value(Line("LineName")) & ")"
            For Each Field As DataRow In Get_Datatable("Select * From " & Kind & "_Field_Settings Where Line_ID=@ID Order By ID", "@ID", Line("ID")).Rows
                Script.Add(Script_Insert(Kind & "_Field_Settings", Field, New Dictionary(Of String, String) From {{"Bill_ID", NewBill}, {"Line_ID", NewLine}}))
            Next
        Next
        Using Dig As New SaveFileDialog With {.FileName = BillName & ".sql", .Filter = "Bill script|*.sql|All files|*.*"}
            If Dig.ShowDialog() = DialogResult.OK Then
                File.WriteAllText(Dig.FileName, String.Join(vbCrLf, Script))
                MsgBox("Exported to " & Dig.FileName)
            End If
        End Using
    End Sub

    Private Function Script_Insert(ByVal Table As String, ByVal Row As DataRow, ByVal Values As Dictionary(Of String, String)) As String
        Dim Columns As New List(Of String), Exprs As New List(Of String)
        For Each C As DataColumn In Row.Table.Columns
            If C.ColumnName.ToUpper = "ID" OrElse C.DataType Is GetType(Byte()) Then Continue For
            Columns.Add(C.ColumnName)
            Exprs.Add(If(Values.ContainsKey(C.ColumnName), Values(C.ColumnName), Script_Value(Row(C))))
        Next
        Return "Insert Into " & Table & " (" & String.Join(",", Columns) & ") Values(" & String.Join(",", Exprs) & ")"
    End Function

    ''' <summary>A value as an SQL literal on one line: text quoted (line breaks become spaces), bits as 1/0.</summary>
    Private Function Script_Value(ByVal Value As Object) As String
        If IsDBNull(Value) OrElse Value Is Nothing Then Return "NULL"
        If TypeOf Value Is Boolean Then Return If(CBool(Value), "1", "0")
        If TypeOf Value Is String Then Return "N'" & CStr(Value).Replace("'", "''").Replace(vbCr, " ").Replace(vbLf, " ") & "'"
        Return Convert.ToString(Value, Globalization.CultureInfo.InvariantCulture)
    End Function

End Module
