' Stores named option values in the General_Settings table and handles two option-screen controls.
' EXTRAFIELD_SAVE keys each row by its DESCRIPTION column, inserting on the first save and
' updating after that, with every value written as text. A key handler lets F5 fill the default
' unit box from a search dialog, and a shared click handler passes two check boxes' states to
' General_Class.AssignTempSettings.
Imports DevExpress.XtraEditors
Imports System.Data.SqlClient

Partial Public Class GENERALOPTION
    Inherits DevExpress.XtraEditors.XtraForm

    Public Sub EXTRAFIELD_SAVE(ByVal FIELDNAME As String, Optional ByVal VALUES1 As String = "", Optional ByVal VALUES2 As String = "", Optional ByVal VALUES3 As String = "", Optional ByVal VALUES4 As String = "")
        '?' SUMARY
        '?' THIS SUB IS USED TO SAVE EXTRA FIELD ON GENERAL_SETTING IN DESCRIPTION AND VALUES
        Dim ISUCCESS As Boolean = False
        ' Doubling single quotes keeps any quote in a value inside its SQL string literal. A count
        ' of zero means no row has this description yet, so a row is inserted; otherwise every row
        ' with that description is updated.
        If General_Class.SingleInteger("Select Count(*) From General_Settings WHERE DESCRIPTION='" & Replace(FIELDNAME, "'", "''") & "'", False) = 0 Then
            ISUCCESS = General_Class.Cmd_Execute("Insert Into General_Settings (Value1,Value2,Value3,Value4,DESCRIPTION)Values('" & Replace(VALUES1, "'", "''") & "','" & Replace(VALUES2, "'", "''") & "','" & Replace(VALUES3, "'", "''") & "','" & Replace(VALUES4, "'", "''") & "','" & Replace(FIELDNAME, "'", "''") & "')")
        Else
            ' Omitted values default to empty strings, so saving fewer values clears the remaining
            ' columns rather than leaving them as they were.
            ISUCCESS = General_Class.Cmd_Execute("UPDATE General_Settings SET Value1='" & Replace(VALUES1, "'", "''") & "',Value2='" & Replace(VALUES2, "'", "''") & "',Value3='" & Replace(VALUES3, "'", "''") & "',Value4='" & Replace(VALUES4, "'", "''") & "' WHERE DESCRIPTION='" & Replace(FIELDNAME, "'", "''") & "'")
        End If
    End Sub

    Private Sub TXT_DEFAULT_UNIT_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TXT_DEFAULT_UNIT.KeyDown
        Dim ObjSender As String = sender.Name
        Select Case ObjSender
            Case "TXT_DEFAULT_UNIT"
                ' Only F5 reacts. The dialog's Tag selects a unit search, and on OK both the
                ' chosen Tag and its text are copied, so the box holds the item's Tag as well as
                ' its caption.
                If e.KeyCode = Keys.F5 Then
                    Dim SearchForm As New frmSEARCHDIALOG
                    SearchForm.Tag = "UNIT"
                    If SearchForm.ShowDialog = Windows.Forms.DialogResult.OK Then
                        Me.TXT_DEFAULT_UNIT.Tag = SearchForm.SEARCHTXT.Tag
                        Me.TXT_DEFAULT_UNIT.Text = SearchForm.SEARCHTXT.Text
                    End If
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Either button saves both check boxes, each state converted through Val and CStr.
    ''' </summary>
    Private Sub BTN_ALLOWDATECHANGE_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BTN_NOTALLOWDATECHANGE.Click, BTN_UNSET_REPRINT_SEARCH_SETPRINT.Click
        General_Class.AssignTempSettings("NOTALLOWDATECHANGE", CStr(Val(Me.CHK_NOTALLOWDATECHANGE.CheckState)), "Assign", Me.CHK_NOTALLOWDATECHANGE)
        General_Class.AssignTempSettings("UNSET_REPRINT_SEARCH_SETPRINT", CStr(Val(Me.CHK_UNSET_REPRINT_SEARCH_SETPRINT.CheckState)), "Assign", Me.CHK_UNSET_REPRINT_SEARCH_SETPRINT)
    End Sub
End Class
