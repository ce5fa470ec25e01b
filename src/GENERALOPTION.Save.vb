' Saves one general setting each time one of the form's save buttons is clicked. The clicked
' button's name, with its prefixes removed, becomes the setting key, and the matching case reads
' that setting's controls into up to four string values. Those values replace the key's entries in
' four shared option tables on MAINFORM. A General_Settings row keyed by DESCRIPTION is then
' inserted or updated with the same values. The two font settings first open a font picker, and
' the save is abandoned if the picker is cancelled.
Partial Public Class GENERALOPTION
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' One handler serves every button listed here, so adding a setting means adding its button to
    ''' this list and adding a Case whose label equals the button name after stripping; a button
    ''' with no matching Case still saves four empty values under its key.
    ''' </summary>
    Private Sub Button_Click(ByVal Sender As Object, ByVal e As System.EventArgs) Handles BTN_AFTER_PURCHASE_HEADER_CLEAR.Click, _
        BTN_SUPERPURCHASE.Click, BTN_SUPERDISCOUNT.Click, BTN_AFTER_SALES_DIRECT_BARCODE_FOCUS.Click, BTN_AFTER_PURCHASE_DIRECT_BARCODE_FOCUS.Click, _
        BTN_AFTER_SALES_HEADER_CLEAR.Click, BTN_AFTER_SALES_DIRECT_GRID_FOCUS.Click, BTN_ALLOW_ALL_GO_TO_OPTION.Click, _
        BTN_ALLOW_CHANGE_BATCH_PRODUCT.Click, BTN_ALLOW_NEW_SALES_VOUCHER_EDIT_MODE.Click, BTN_ALLOW_PROFIT_OPTION_IN_BATCHDIALOG.Click, BTN_AUTOBATCH.Click, BTN_BARCODE_FOCUS.Click, _
        BTN_BARCODEPRINT.Click, BTN_BARCODESEARCH.Click, BTN_BATCH.Click, BTN_BENEFIT_SEARCH.Click, BTN_CHK_UNSET_SALES_DELETE.Click, _
        BTN_CODE.Click, BTN_COMPANYWISE_PRODUCT_SALES.Click, BTN_CREDIT_ALLOW.Click, _
        BTN_DEFAULT_ACCOUNT.Click, BTN_DEFAULT_UNIT.Click, BTN_EDITCOMPANYUSER.Click, BTN_EXPIRYDATE.Click, BTN_EXPIRYPRODUCT.Click, _
        BTN_GRIDBODYFONT.Click, BTN_GRIDHEADERFONT.Click, BTN_GRID_ROW_HEIGHT.Click, BTN_GROUPGRANDONLY.Click, BTN_HEADER_EDIT_ON_ENTER.Click, _
        BTN_INCLUSIVERATE.Click, BTN_MANUALBARCODE.Click, BTN_MEDICAL_PRESCRIPTION_SALES.Click, BTN_MEDICAL.Click, _
        BTN_NEWCASHFORM.Click, BTN_NEGATIVESTOCK.Click, BTN_NOTDUPLICATEBARCODE.Click, BTN_NOTDUPLICATESHORTNAME.Click, _
        BTN_ONEDAY_CASH.Click, BTN_PACKQTY.Click, BTN_POINTS.Click, BTN_PRODUCTSEARCH.Click, BTN_PRINTKEY.Click, BTN_PURCHASECASHDIALOG.Click, _
        BTN_PURCHASEGROUPGRANDONLY.Click, BTN_PURCHASE_EST_NETAMOUNT.Click, BTN_PURCHASE_MANUAL_VNO.Click, BTN_SALESALERT.Click, _
        BTN_SALESBARCODEDOWN.Click, BTN_SALESCASHDIALOG.Click, BTN_SALES_GRIDREADONLY_CASHIER.Click, BTN_SEPARATE_ROW_UNIT.Click, _
        BTN_SHIFTMINUS.Click, BTN_SMS.Click, _
        BTN_SM_DISCOUNT.Click, BTN_SM_PRICELIST.Click, BTN_SUPERMART.Click, BTN_TEXTILES.Click, BTN_TOPSEARCH.Click, BTN_UNSET_REPRINT_SEARCH_SETPRINT_CASHIER.Click, BTN_Companywise.Click, _
        BTN_Uservisevno_sales.Click, BTN_Userwise.Click, BTN_VATTYPE.Click, BTN_WEIGHTSCALE.Click, BTN_ACCOUNTINFO_DETAILED.Click, _
        BTN_Groupvisevno.Click, BTN_BATCHSELECTHIDEZEROQTY.Click, BTN_WEIGHTSCALES.Click, BTN_Petrolbunk.Click, BTN_DAY_USER_BILL_VNO.Click, BTN_SET_ENABLE_QTY_ONLY_CASHIER.Click, _
        BTN_ZEROQTY.Click, BTN_NETAMOUNT_ADJUST_QTY.Click, BTN_Shiftclose.Click, BTN_SET_ENABLE_QTY_ONLY_CASHIER_SALES_HEADER.Click
        ' Both prefixes are removed wherever they occur in the name. For example,
        ' BTN_CHK_UNSET_SALES_DELETE becomes UNSET_SALES_DELETE, which is the label the Case below
        ' matches; a name stripped only of BTN_ would miss it.
        Dim APP As String = Sender.Name.ToString.Replace("BTN_", "").Replace("CHK_", "")
        ' The four values are Value1 to Value4 of the stored row. Any value a Case does not set
        ' stays empty and overwrites what was saved there before.
        Dim OPTION1 As String = ""
        Dim OPTION2 As String = ""
        Dim OPTION3 As String = ""
        Dim OPTION4 As String = ""
        Select Case APP
            Case "BARCODESEARCH"
                OPTION1 = CMB_BARCODESEARCH.Text
            Case "TOPSEARCH"
                OPTION1 = TXT_TOPSEARCH.Text
            Case "GRID_ROW_HEIGHT"
                ' Val keeps the leading number and drops the rest, so "25px" stores 25. Text with
                ' no leading number, or an empty box, stores 0.
                OPTION1 = Val(TXT_GRID_ROW_HEIGHT.Text)
            Case "VATTYPE"
                OPTION1 = CMB_VATTYPE.Text
            Case "WEIGHTSCALE"
                ' Val turns the check state into its number, which the String variable holds as
                ' text. A checked box stores "1" and an unchecked box stores "0".
                OPTION1 = Val(CHK_WEIGHTSCALE.CheckState)
            Case "SMS"
                OPTION1 = Val(CHK_SMS.CheckState)
            Case "PRINTKEY"
                OPTION1 = TXT_PRINTKEY.Text
            Case "POINTS"
                OPTION1 = Val(CHK_POINTS.CheckState)
                ' Points uses all four values: enabled flag, amount, points and type, each read
                ' from its own control.
                OPTION2 = Val(TXT_POINTSAMOUNT.Text)
                OPTION3 = Val(TXT_POINTSPOINTS.Text)
                OPTION4 = CMB_POINTSTYPE.Text
                ' The points discount is passed to EXTRAFIELD_SAVE as a number before the shared
                ' save below runs, so it is not part of this setting's four values.
                EXTRAFIELD_SAVE("POINTSDISCOUNT", Val(Txt_POINTSDISCOUNT.Text), "", "", "")
            Case "MANUALBARCODE"
                OPTION1 = Val(CHK_MANUALBARCODE.CheckState)
                OPTION2 = TXT_MANUALBARCODE.Text
                Try
                    ' All spaces are removed from the manual barcode text, not just leading and
                    ' trailing ones. For example, "12 34" is stored as "1234".
                    OPTION2 = OPTION2.Replace(" ", "")
                Catch ex As Exception
                End Try

            Case "BARCODEPRINT"
                OPTION1 = TXT_BARCODEPRINT.Text
            Case "Groupvisevno"
                OPTION1 = Val(CHK_Groupvisevno.CheckState)
            Case "GRIDBODYFONT"
                Dim GRIDBODYFONTVALUE As String
                Dim GRIDBODYFONTdialog As New FontDialog
                ' The chosen font is written into the text box first, and that box is then read as
                ' the value, so the form shows what was saved.
                If GRIDBODYFONTdialog.ShowDialog = Windows.Forms.DialogResult.OK Then
                    ' The stored value is the font's name, size and style joined by commas, in
                    ' that order. Code that reads this setting back must split it in the same
                    ' order.
                    GRIDBODYFONTVALUE = GRIDBODYFONTdialog.Font.Name & "," & GRIDBODYFONTdialog.Font.Size & "," & GRIDBODYFONTdialog.Font.Style
                    TXT_GRIDBODYFONT.Text = GRIDBODYFONTVALUE
                Else
                    ' Cancelling the picker leaves the sub before the shared tables or the
                    ' database are touched, so the previous value stays in both.
                    Exit Sub
                End If
                OPTION1 = TXT_GRIDBODYFONT.Text
            Case "GRIDHEADERFONT"
                Dim GRIDBODYFONTVALUE As String
                Dim GRIDBODYFONTdialog As New FontDialog
                If GRIDBODYFONTdialog.ShowDialog = Windows.Forms.DialogResult.OK Then
                    GRIDBODYFONTVALUE = GRIDBODYFONTdialog.Font.Name & "," & GRIDBODYFONTdialog.Font.Size & "," & GRIDBODYFONTdialog.Font.Style
                    TXT_GRIDHEADERFONT.Text = GRIDBODYFONTVALUE
                Else
                    Exit Sub
                End If
                OPTION1 = TXT_GRIDHEADERFONT.Text

            Case "Companywise"
                OPTION1 = Val(CHK_Companywise.CheckState)
            Case "Userwise"
                OPTION1 = Val(CHK_Userwise.CheckState)
            Case "Petrolbunk"
                OPTION1 = Val(CHK_Petrolbunk.CheckState)
            Case "Uservisevno_sales"
                OPTION1 = Val(CHK_Uservisevno_sales.CheckState)
            Case "GROUPGRANDONLY"
                OPTION1 = Val(CHK_GROUPGRANDONLY.CheckState)

            Case "CREDIT_ALLOW"
                OPTION1 = Val(CHK_CREDIT_ALLOW.CheckState)
            Case "ONEDAY_CASH"
                OPTION1 = Val(CHK_ONEDAY_CASH.CheckState)
            Case "TEXTILES"
                OPTION1 = Val(CHK_TEXTILES.CheckState)


            Case "SALESBARCODEDOWN"
                OPTION1 = Val(CHK_SALESBARCODEDOWN.CheckState)
            Case "COMPANYWISE_PRODUCT_SALES"
                OPTION1 = Val(CHK_COMPANYWISE_PRODUCT_SALES.CheckState)

            Case "AFTER_SALES_DIRECT_GRID_FOCUS"
                OPTION1 = Val(CHK_AFTER_SALES_DIRECT_GRID_FOCUS.CheckState)
            Case "UNSET_SALES_DELETE"
                OPTION1 = Val(CHK_UNSET_SALES_DELETE.CheckState)
            Case "EDITCOMPANYUSER"
                OPTION1 = Val(CHK_EDITCOMPANYUSER.CheckState)
            Case "UNSET_REPRINT_SEARCH_SETPRINT_CASHIER"
                OPTION1 = Val(CHK_UNSET_REPRINT_SEARCH_SETPRINT_CASHIER.CheckState)
            Case "SET_ENABLE_QTY_ONLY_CASHIER"
                OPTION1 = Val(CHK_SET_ENABLE_QTY_ONLY_CASHIER.CheckState)
            Case "SET_ENABLE_QTY_ONLY_CASHIER_SALES_HEADER"
                OPTION1 = Val(CHK_SET_ENABLE_QTY_ONLY_CASHIER_SALES_HEADER.CheckState)
            Case "DEFAULT_ACCOUNT"
                OPTION1 = Val(CHK_DEFAULT_ACCOUNT.CheckState)
            Case "SALESALERT"
                OPTION1 = Val(CHK_SALESALERT.CheckState)
            Case "ALLOW_NEW_SALES_VOUCHER_EDIT_MODE"
                OPTION1 = Val(CHK_ALLOW_NEW_SALES_VOUCHER_EDIT_MODE.CheckState)
            Case "DAY_USER_BILL_VNO"
                OPTION1 = Val(CHK_DAY_USER_BILL_VNO.CheckState)
            Case "PURCHASEGROUPGRANDONLY"
                OPTION1 = Val(CHK_PURCHASEGROUPGRANDONLY.CheckState)
            Case "SALES_GRIDREADONLY_CASHIER"
                OPTION1 = Val(CHK_SALES_GRIDREADONLY_CASHIER.CheckState)
            Case "MEDICAL_PRESCRIPTION_SALES"
                OPTION1 = Val(CHK_MEDICAL_PRESCRIPTION_SALES.CheckState)
            Case "PACKQTY"
                OPTION1 = Val(CHK_PACKQTY.CheckState)
            Case "WEIGHTSCALES"
                OPTION1 = Val(CHK_WEIGHTSCALES.CheckState)
            Case "INCLUSIVERATE"
                OPTION1 = Val(CHK_INCLUSIVERATE.CheckState)
            Case "SUPERMART"
                OPTION1 = Val(CHK_SUPERMART.CheckState)
            Case "SUPERPURCHASE"
                OPTION1 = Val(CHK_SUPERPURCHASE.CheckState)


            Case "SM_DISCOUNT"
                ' Supermarket discount keeps the combo text as-is in Value1 and the manual
                ' discount as a number in Value2.
                OPTION1 = CMB_SM_DISCOUNT.Text
                OPTION2 = Val(TXT_SM_MANUALDISCOUNT.Text)
            Case "SM_PRICELIST"
                ' The price list choice is reduced to its leading number, so a combo entry that
                ' starts with something other than digits stores 0.
                OPTION1 = Val(CMB_SM_PRICELIST.Text)
            Case "ALLOW_ALL_GO_TO_OPTION"
                OPTION1 = Val(CHK_ALLOW_ALL_GO_TO_OPTION.CheckState)
            Case "DEFAULT_UNIT"
                ' The default unit is read from the text box's Tag rather than its text. Whatever
                ' sets that Tag must leave a value there that starts with a number, otherwise 0 is
                ' stored.
                OPTION1 = Val(TXT_DEFAULT_UNIT.Tag)
            Case "BATCH"
                OPTION1 = Val(CHK_BATCH.CheckState)
            Case "AUTOBATCH"
                OPTION1 = Val(CHK_AUTOBATCH.CheckState)
            Case "EXPIRYDATE"
                OPTION1 = Val(CHK_EXPIRYDATE.CheckState)
            Case "EXPIRYPRODUCT"
                OPTION1 = CMB_EXPIRYPRODUCT.Text
            Case "BATCHSELECTHIDEZEROQTY"
                OPTION1 = CHK_BATCHSELECTHIDEZEROQTY.CheckState

            Case "SEPARATE_ROW_UNIT"
                OPTION1 = TXT_SEPARATE_ROW_UNIT.Text
            Case "NOTDUPLICATEBARCODE"
                OPTION1 = Val(CHK_NOTDUPLICATEBARCODE.CheckState)
            Case "NOTDUPLICATESHORTNAME"
                OPTION1 = Val(CHK_NOTDUPLICATESHORTNAME.CheckState)

            Case "PURCHASECASHDIALOG"
                OPTION1 = Val(CHK_PURCHASECASHDIALOG.CheckState)
            Case "SALESCASHDIALOG"
                OPTION1 = Val(CHK_SALESCASHDIALOG.CheckState)


            Case "SUPERDISCOUNT"
                OPTION1 = Val(TXT_SUPERDISCOUNT.Text)


            Case "CODE"
                OPTION1 = Val(CHK_CODE.CheckState)


            Case "NETAMOUNT_ADJUST_QTY"
                OPTION1 = Val(CHK_NETAMOUNT_ADJUST_QTY.CheckState)
            Case "PURCHASE_MANUAL_VNO"
                OPTION1 = Val(CHK_PURCHASE_MANUAL_VNO.CheckState)
            Case "PURCHASE_EST_NETAMOUNT"
                OPTION1 = Val(CHK_PURCHASE_EST_NETAMOUNT.CheckState)
            Case "ACCOUNTINFO_DETAILED"
                OPTION1 = Val(CHK_ACCOUNTINFO_DETAILED.CheckState)
            Case "ALLOW_PROFIT_OPTION_IN_BATCHDIALOG"
                OPTION1 = Val(CHK_ALLOW_PROFIT_OPTION_IN_BATCHDIALOG.CheckState)
            Case "SHIFTMINUS"
                OPTION1 = Val(CHK_SHIFTMINUS.CheckState)

            Case "BARCODE_FOCUS"
                OPTION1 = Val(CHK_BARCODE_FOCUS.CheckState)
            Case "ZEROQTY"
                OPTION1 = Val(CHK_ZEROQTY.CheckState)
            Case "BENEFIT_SEARCH"
                OPTION1 = Val(CHK_BENEFIT_SEARCH.CheckState)
            Case "AFTER_SALES_HEADER_CLEAR"
                OPTION1 = Val(CHK_AFTER_SALES_HEADER_CLEAR.CheckState)
            Case "AFTER_SALES_DIRECT_BARCODE_FOCUS"
                OPTION1 = Val(CHK_AFTER_SALES_DIRECT_BARCODE_FOCUS.CheckState)
            Case "HEADER_EDIT_ON_ENTER"
                OPTION1 = Val(CHK_HEADER_EDIT_ON_ENTER.CheckState)

            Case "AFTER_PURCHASE_HEADER_CLEAR"
                OPTION1 = Val(CHK_AFTER_PURCHASE_HEADER_CLEAR.CheckState)
            Case "AFTER_PURCHASE_DIRECT_BARCODE_FOCUS"
                OPTION1 = Val(CHK_AFTER_PURCHASE_DIRECT_BARCODE_FOCUS.CheckState)


            Case "NEGATIVESTOCK"
                OPTION1 = CMB_NEGATIVESTOCK.Text
            Case "PRODUCTSEARCH"
                OPTION1 = CMB_PRODUCTSEARCH.Text
            Case "MEDICAL"
                OPTION1 = Val(CHK_MEDICAL.CheckState)
            Case "PACKQTY"
                OPTION1 = Val(CHK_PACKQTY.CheckState)
            Case "NEWCASHFORM"
                OPTION1 = Val(CHK_NEWCASHFORM.CheckState)
            Case "ALLOW_CHANGE_BATCH_PRODUCT"
                OPTION1 = Val(CHK_ALLOW_CHANGE_BATCH_PRODUCT.CheckState)
            Case "Shiftclose"
                OPTION1 = Val(CHK_Shiftclose.CheckState)
        End Select

        ' Each of the four tables has any existing entry for the key removed before the new one is
        ' added, so the key keeps exactly one entry holding the latest values. These tables change
        ' even if the database write below fails.
        If MAINFORM.GENERAL_OPTIONS_1.Contains(APP) Then MAINFORM.GENERAL_OPTIONS_1.Remove(APP)
        MAINFORM.GENERAL_OPTIONS_1.Add(APP, OPTION1)
        If MAINFORM.GENERAL_OPTIONS_2.Contains(APP) Then MAINFORM.GENERAL_OPTIONS_2.Remove(APP)
        MAINFORM.GENERAL_OPTIONS_2.Add(APP, OPTION2)
        If MAINFORM.GENERAL_OPTIONS_3.Contains(APP) Then MAINFORM.GENERAL_OPTIONS_3.Remove(APP)
        MAINFORM.GENERAL_OPTIONS_3.Add(APP, OPTION3)
        If MAINFORM.GENERAL_OPTIONS_4.Contains(APP) Then MAINFORM.GENERAL_OPTIONS_4.Remove(APP)
        MAINFORM.GENERAL_OPTIONS_4.Add(APP, OPTION4)

        Dim INSERTED As Boolean = False
        ' A row count of zero for the key chooses the insert; any other count chooses the update.
        ' If several rows share the key, the update changes all of them.
        If SingleInteger("Select Count(*) From General_Settings WHERE DESCRIPTION='" & APP & "'", False) = 0 Then
            ' Single quotes in each value are doubled so they stay inside the SQL string literal.
            ' For example, 5'6 is written as 5''6. The key is placed as-is, since it comes from a
            ' button name.
            INSERTED = Cmd_Execute("Insert Into General_Settings (Value1,Value2,Value3,Value4,DESCRIPTION)Values('" & Replace(OPTION1, "'", "''") & "','" & Replace(OPTION2, "'", "''") & "','" & Replace(OPTION3, "'", "''") & "','" & Replace(OPTION4, "'", "''") & "','" & APP & "')")
        Else
            INSERTED = Cmd_Execute("UPDATE General_Settings SET Value1='" & Replace(OPTION1, "'", "''") & "',Value2='" & Replace(OPTION2, "'", "''") & "',Value3='" & Replace(OPTION3, "'", "''") & "',Value4='" & Replace(OPTION4, "'", "''") & "' WHERE DESCRIPTION='" & APP & "'")
        End If
        ' The confirmation appears only when Cmd_Execute reports success for the insert or update.
        ' Otherwise the user sees no message here, though the in-memory tables already hold the
        ' new values.
        If INSERTED = True Then
            MsgBox("Stored Successfully")
        End If
    End Sub
End Class
