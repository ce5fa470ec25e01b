' Lists the bill layouts from GUI_Page_Settings in an accordion, grouped by upper-cased BillFor,
' with default layouts in green and others in red. Clicking a layout stores its group name on the
' unset button, finds a bill number, builds the preview through Set_Print_GUIReportInfo and embeds
' a preview form in PanelControl1. The unset button clears SetDefault for that group and reloads
' the form; the default-bill button only reloads it.
Imports MySql.Data.MySqlClient
Imports System.Math
Imports DevExpress.XtraBars.Navigation
Public Class frmSET_GUI_BILL

    Private Sub frmSETBILL_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            UnSET_All_Bill.Text = ""
            UnSET_All_Bill.Tag = ""
            AC.Elements.Clear()

            PanelControl1.Controls.Clear()

            Dim BILL As New DataTable
            ' Grouping relies on this ORDER BY, because a header is added only when BillFor
            ' differs from the previous row; unsorted rows would produce repeated headers.
            BILL = Get_Datatable("Select Upper(BillFor) as Billfor,BillName,ID,IsNull(SetDefault,0) as SetDefault   from GUI_Page_Settings Order By BillFor,BillName ")
            Dim Billfor As String = ""
            Dim newtreenode As Integer = 0
            For i = 0 To BILL.Rows.Count - 1
                If Billfor <> BILL.Rows(i).Item(0) Then
                    Billfor = BILL.Rows(i).Item(0)
                    ' Holds the index of the header about to be added, so each following child
                    ' goes under the latest header.
                    newtreenode = AC.Elements.Count

                    Dim NEW_AC_ELEMENT As AccordionControlElement = New AccordionControlElement
                    NEW_AC_ELEMENT.Text = BILL.Rows(i).Item(0).ToString.ToUpper()
                    ' A Tag of 0 marks a header, and AC_ElementClick ignores elements whose Tag
                    ' gives 0.
                    NEW_AC_ELEMENT.Tag = 0
                    AC.Elements.Add(NEW_AC_ELEMENT)
                End If
                Dim NEW_AC_CHILD As AccordionControlElement = New AccordionControlElement
                NEW_AC_CHILD.Text = BILL.Rows(i).Item(1).ToString.ToUpper()
                NEW_AC_CHILD.Tag = BILL.Rows(i).Item(2)
                Dim deafult As String = BILL.Rows(i).Item(3)

                ' IsNull in the query turns a null SetDefault into 0, so such rows fall through to
                ' red.
                If BILL.Rows(i).Item(3) = True Then
                    NEW_AC_CHILD.Text += "(Default)"
                    NEW_AC_CHILD.Appearance.Normal.ForeColor = Color.Green
                Else
                    NEW_AC_CHILD.Appearance.Normal.ForeColor = Color.Red
                End If

                AC.Elements(newtreenode).Elements.Add(NEW_AC_CHILD)

            Next

        Catch Exception As Exception
            MsgBox(Exception.Message, MsgBoxStyle.Critical, "Bill Layouts")
        End Try
    End Sub

    Private Sub AC_ElementClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.Navigation.ElementClickEventArgs) Handles AC.ElementClick
        Dim IDXX As Integer = Val(e.Element.Tag)

        Me.UnSET_All_Bill.Tag = ""
        Me.UnSET_All_Bill.Text = ""
        If IDXX <> 0 Then
            ' The group name kept in Tag becomes the BillFor filter of the UPDATE in
            ' UnSET_All_Bill_Click.
            Me.UnSET_All_Bill.Tag = e.Element.OwnerElement.Text
            Me.UnSET_All_Bill.Text = "UnSET_(" & UnSET_All_Bill.Tag & ")_All_Default_Bill"


            ' Two lookups: this one reads the stored query text, and the next one runs that text
            ' to get a bill number; an empty result prompts the user.
            Dim Default_Query As String = SingleString("select Defaultqueryvno from GUI_Page_Settings Where ID=" & Val(e.Element.Tag))
            Dim Default_LVNo = SingleString(Default_Query)
            If Default_LVNo = "" Then
                Default_LVNo = InputBox("Enter " + e.Element.Text + " BillNo:", e.Element.Text)
            End If

            ' Strips the "(Default)" suffix added in the load. The preview form below reads
            ' MAINFORM's preview document and bill ID, so this call must come first.
            Set_Print_GUIReportInfo(e.Element.Text.Replace("(Default)", ""), Default_LVNo, True)
            PanelControl1.Controls.Clear()
            Dim NEWFORM = New frmPreviewdialog
            NEWFORM.MPName.Text = e.Element.Text
            NEWFORM.LVNo.Text = Default_LVNo
            NEWFORM.PrintPreviewControl1.Document = MAINFORM.PreviewTABOBject.Document
            NEWFORM.BillID = MAINFORM.Preview_TAB_BILLLID
            ' A form must have TopLevel set to False before it can be added as a child control.
            NEWFORM.TopLevel = False
            PanelControl1.Controls.Add(NEWFORM)
            NEWFORM.Show()
        End If
    End Sub

    Private Sub UnSET_All_Bill_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UnSET_All_Bill.Click
        If MsgBox("Confirm to UNSet All " & UnSET_All_Bill.Tag & " Default Bills", MsgBoxStyle.YesNo, "UNSET Default Bill") = MsgBoxResult.Yes Then
            ' Quotes in the group name are doubled for the SQL literal, and the list reloads only
            ' when the update reports success.
            If Cmd_Execute("Update GUI_Page_Settings SET SETDefault=0  Where Billfor='" & Replace(CStr(UnSET_All_Bill.Tag), "'", "''") & "'") = True Then
                frmSETBILL_Load(sender, e)
            End If
        End If

    End Sub

    Private Sub BTN_DEFAULT_BILL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_DEFAULT_BILL.Click
        frmSETBILL_Load(sender, e)
    End Sub
End Class
