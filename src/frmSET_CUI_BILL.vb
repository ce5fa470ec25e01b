' Lists the bill layouts stored in CUI_Page_Settings in an accordion, grouped by BillFor, with
' default layouts shown green and the rest red. Clicking a layout works out its printer, gets a
' bill number and puts the generated print text into PRINTTEXT. LabelControl1 then sends that text
' raw to the printer shown in Printertext. UnSET_All_Bill.Tag carries the clicked layout's group
' name to the unset handler, which clears SetDefault for that group and reloads the list.
Imports System.Data
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars.Navigation
Public Class frmSET_CUI_BILL
    ''' <summary>
    ''' A new top-level group starts only when BillFor changes, and i tracks its index. For example,
    ''' rows A/x, A/y, B/z give group A holding x and y, and group B holding z. Groups get Tag 0,
    ''' while layouts carry their ID.
    ''' </summary>
    Private Sub frmSETBILL_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            UnSET_All_Bill.Text = ""
            UnSET_All_Bill.Tag = ""
            AC.Elements.Clear()
            Dim dt As New DataTable
            ' The sort on BillFor is needed, because unsorted rows would split one BillFor into
            ' several groups.
            dt = Get_Datatable("Select upper(BillFor) as BillFor,BillName,ID,IsNull(SetDefault,0) as SetDefault   from CUI_Page_Settings Order By BillFor,BillName ")
            Dim Billfor As String = ""
            Dim i As Integer = -1
            For j As Integer = 0 To dt.Rows.Count - 1
                If Billfor <> dt.Rows(j).Item(0) Then
                    Billfor = dt.Rows(j).Item(0)
                    i = i + 1
                    Dim ele As AccordionControlElement = New AccordionControlElement()
                    ele.Text = dt.Rows(j).Item(0).ToString.ToUpper
                    ele.Tag = 0
                    AC.Elements.Add(ele)
                End If
                Dim Subele As AccordionControlElement = New AccordionControlElement()
                Subele.Text = dt.Rows(j).Item(1).ToString.ToUpper
                Subele.Tag = dt.Rows(j).Item(2)
                Dim Defalt As String = dt.Rows(j).Item(3)
                If dt.Rows(j).Item(3) = True Then
                    Subele.Text += "(Default)"
                    Subele.Appearance.Normal.ForeColor = Color.Green
                Else
                    Subele.Appearance.Normal.ForeColor = Color.Red
                End If
                AC.Elements.Item(i).Elements.Add(Subele)
            Next
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Bill Layouts")

        End Try

    End Sub

    ''' <summary>
    ''' A Tag of 0 marks a group header, so only the unset button is cleared.
    ''' </summary>
    Private Sub AC_ElementClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.Navigation.ElementClickEventArgs) Handles AC.ElementClick
        Dim TagValue As Integer = Val(e.Element.Tag)
        UnSET_All_Bill.Tag = ""
        UnSET_All_Bill.Text = ""
        If TagValue <> "0" Then
            ' The owner element's text is the upper-cased BillFor that the unset update matches.
            UnSET_All_Bill.Tag = e.Element.OwnerElement.Text
            UnSET_All_Bill.Text = "UnSET_(" & UnSET_All_Bill.Tag & ")_All_Default_Bill"
            Dim VnoQuery As String = SingleString("select Defaultqueryvno from CUI_Page_Settings Where ID=" & Val(e.Element.Tag))
            Printername.Text = SingleString("Select PrinterName from CUI_Page_Settings Where ID='" & Val(e.Element.Tag) & "'")
            ' Any other printer name is the printer itself.
            If Printername.Text = "Printer1" Then
                Printertext.Text = My.Settings.PRINTER1
            ElseIf Printername.Text = "Printer2" Then
                Printertext.Text = My.Settings.PRINTER2
            ElseIf Printername.Text = "Printer3" Then
                Printertext.Text = My.Settings.PRINTER3
            ElseIf Printername.Text = "Printer4" Then
                Printertext.Text = My.Settings.PRINTER4
            ElseIf Printername.Text = "Printer5" Then
                Printertext.Text = My.Settings.PRINTER5
            Else
                Printertext.Text = Printername.Text
            End If
            ' Defaultqueryvno holds a query that is run to get the bill number. An empty result
            ' falls back to asking the user.
            Dim Vno As String = SingleString(VnoQuery)
            If Vno = "" Then
                Vno = InputBox("Enter " & e.Element.Text & " BillNo:", e.Element.Text)
            End If
            Dim selqeury As String = ""
            ' The "(Default)" suffix added during loading is stripped to recover the layout name.
            selqeury = Set_Print_CUIReportInfo(e.Element.Text.Replace("(Default)", ""), Vno, True)
            PRINTTEXT.Text = selqeury
        End If
    End Sub

    Private Sub UnSET_All_Bill_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UnSET_All_Bill.Click
        If MsgBox("Confirm to UNSet All " & UnSET_All_Bill.Tag & " Default Bills", MsgBoxStyle.YesNo, "UNSET Default Bill") = MsgBoxResult.Yes Then
            ' Single quotes are doubled to keep the group name inside the SQL literal. The list
            ' reloads only when the update succeeds.
            If Cmd_Execute("Update CUI_Page_Settings SET SETDefault=0  Where Billfor='" & Replace(CStr(UnSET_All_Bill.Tag), "'", "''") & "'") Then
                frmSETBILL_Load(sender, e)
            End If
        End If
    End Sub

    Private Sub BTN_DEFAULT_BILL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_DEFAULT_BILL.Click
        frmSETBILL_Load(sender, e)
    End Sub

    Private Sub LabelControl1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelControl1.Click
        ' The target is the printer resolved by the last layout click.
        RawPrinterHelper.SendStringToPrinter(Printertext.Text, PRINTTEXT.Text)
    End Sub

End Class
