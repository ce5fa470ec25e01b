' Fills the general-options form from the General_Settings table, where each row's Description
' names one setting and Value1 to Value4 hold its data. LOADDATA runs one query for all rows and
' walks them in table order. An If/ElseIf chain sends each row to the matching control. Checkboxes
' take their state from the numeric Value1, and text boxes and combos take the raw text. Only a
' few settings use the extra columns or make a second lookup query, and rows whose Description
' matches no branch leave the form untouched.
Partial Class GENERALOPTION
    Inherits DevExpress.XtraEditors.XtraForm

    Public Sub LOADDATA()
        Dim DT As New DataTable
        ' Value2 to Value4 are wrapped in Isnull so a NULL becomes an empty string before the
        ' String assignments below, but Value1 is not wrapped, so every row needs a non-null
        ' Value1 for the assignment into a String to succeed.
        DT = General_Class.Get_Datatable("SELECT Description,Value1,Isnull(Value2,''),Isnull(Value3,''),Isnull(Value4,'') From General_Settings")

        ' With zero rows the loop body never runs and every control keeps whatever value it
        ' already had, since nothing here resets the form first.
        For H As Integer = 0 To DT.Rows.Count - 1
            Dim _Option As String : Dim Value As String : Dim Value2 As String : Dim Value3 As String : Dim Value4 As String
            ' Columns are read by position because the Isnull expressions carry no alias, so the
            ' SELECT column order (Description, Value1, Value2, Value3, Value4) must stay as
            ' written.
            _Option = DT.Rows(H).Item(0) : Value = DT.Rows(H).Item(1) : Value2 = DT.Rows(H).Item(2) : Value3 = DT.Rows(H).Item(3) : Value4 = DT.Rows(H).Item(4)
            ' The first branch whose key equals Description wins. If the table holds two rows with
            ' the same Description, the later row overwrites the control set by the earlier one.
            If _Option = "BARCODESEARCH" Then
                CMB_BARCODESEARCH.Text = Value
            ElseIf _Option = "TOPSEARCH" Then
                TXT_TOPSEARCH.Text = Value
            ElseIf _Option = "GRID_ROW_HEIGHT" Then
                TXT_GRID_ROW_HEIGHT.Text = Value
            ElseIf _Option = "VATTYPE" Then
                CMB_VATTYPE.Text = Value
            ElseIf _Option = "WEIGHTSCALE" Then
                ' Val turns Value1 into a number that becomes the CheckState: "1" gives Checked,
                ' "0" or "" gives Unchecked, and text that does not start with a digit also gives
                ' 0, so Unchecked.
                CHK_WEIGHTSCALE.CheckState = Val(Value)
            ElseIf _Option = "SMS" Then
                CHK_SMS.CheckState = Val(Value)
            ElseIf _Option = "PRINTKEY" Then
                TXT_PRINTKEY.Text = Value
            ElseIf _Option = "POINTS" Then
                ' POINTS is the one row that uses all four value columns: flag, amount, points and
                ' type. The POINTSDISCOUNT row matches no branch, so its Value1 is fetched here by
                ' its own query, and the discount box is filled only when a POINTS row exists.
                CHK_POINTS.CheckState = Val(Value) : TXT_POINTSAMOUNT.Text = Value2 : TXT_POINTSPOINTS.Text = Value3 : CMB_POINTSTYPE.Text = Value4
                Txt_POINTSDISCOUNT.Text = General_Class.SingleString("Select Value1 From General_Settings Where Description='POINTSDISCOUNT'")
            ElseIf _Option = "MANUALBARCODE" Then
                ' The manual-barcode row pairs its on/off flag in Value1 with the text in Value2,
                ' which is "" when the column is NULL.
                CHK_MANUALBARCODE.CheckState = Val(Value) : TXT_MANUALBARCODE.Text = Value2
            ElseIf _Option = "BARCODEPRINT" Then
                TXT_BARCODEPRINT.Text = Value

            ElseIf _Option = "Groupvisevno" Then
                CHK_Groupvisevno.CheckState = Val(Value)
            ElseIf _Option = "GRIDBODYFONT" Then
                TXT_GRIDBODYFONT.Text = Value
            ElseIf _Option = "GRIDHEADERFONT" Then
                TXT_GRIDHEADERFONT.Text = Value
            ElseIf _Option = "Companywise" Then
                CHK_Companywise.CheckState = Val(Value)

            ElseIf _Option = "Userwise" Then
                CHK_Userwise.CheckState = Val(Value)

            ElseIf _Option = "Petrolbunk" Then
                CHK_Petrolbunk.CheckState = Val(Value)
            ElseIf _Option = "Petrolbunk" Then
                CHK_Petrolbunk.CheckState = Val(Value)
            ElseIf _Option = "Uservisevno_sales" Then
                CHK_Uservisevno_sales.CheckState = Val(Value)
            ElseIf _Option = "PURCHASE_MANUAL_VNO" Then
                CHK_PURCHASE_MANUAL_VNO.CheckState = Val(Value)


            ElseIf _Option = "PURCHASE_EST_NETAMOUNT" Then
                CHK_PURCHASE_EST_NETAMOUNT.CheckState = Val(Value)

            ElseIf _Option = "ACCOUNTINFO_DETAILED" Then
                CHK_ACCOUNTINFO_DETAILED.CheckState = Val(Value)
            ElseIf _Option = "ONEDAY_CASH" Then
                CHK_ONEDAY_CASH.CheckState = Val(Value)
            ElseIf _Option = "TEXTILES" Then
                CHK_TEXTILES.CheckState = Val(Value)
            ElseIf _Option = "SALESBARCODEDOWN" Then
                CHK_SALESBARCODEDOWN.CheckState = Val(Value)
            ElseIf _Option = "COMPANYWISE_PRODUCT_SALES" Then
                CHK_COMPANYWISE_PRODUCT_SALES.CheckState = Val(Value)
            ElseIf _Option = "AFTER_SALES_DIRECT_GRID_FOCUS" Then
                CHK_AFTER_SALES_DIRECT_GRID_FOCUS.CheckState = Val(Value)
            ElseIf _Option = "SUPERDISCOUNT" Then
                ' Going through Val shows the number's own form rather than the stored text, so
                ' "5%" shows as "5" and "" shows as "0".
                TXT_SUPERDISCOUNT.Text = Val(Value)
            ElseIf _Option = "UNSET_SALES_DELETE" Then
                CHK_UNSET_SALES_DELETE.CheckState = Val(Value)
            ElseIf _Option = "MEDICAL_PRESCRIPTION_SALES" Then
                CHK_MEDICAL_PRESCRIPTION_SALES.CheckState = Val(Value)
            ElseIf _Option = "WEIGHTSCALES" Then
                CHK_WEIGHTSCALES.CheckState = Val(Value)
            ElseIf _Option = "INCLUSIVERATE" Then
                CHK_INCLUSIVERATE.CheckState = Val(Value)
            ElseIf _Option = "SUPERMART" Then
                CHK_SUPERMART.CheckState = Val(Value)
            ElseIf _Option = "SUPERPURCHASE" Then
                CHK_SUPERPURCHASE.CheckState = Val(Value)
            ElseIf _Option = "SM_DISCOUNT" Then
                ' Value1 is the discount mode shown in the combo as stored. Value2 goes through
                ' Val, so a NULL Value2 (already turned into "") shows as "0".
                CMB_SM_DISCOUNT.Text = Value : TXT_SM_MANUALDISCOUNT.Text = Val(Value2)
            ElseIf _Option = "SM_PRICELIST" Then
                ' The combo text is the numeric form of Value1, so "3" stays "3" and non-numeric
                ' text becomes "0".
                CMB_SM_PRICELIST.Text = Val(Value)
            ElseIf _Option = "SHIFTMINUS" Then
                CHK_SHIFTMINUS.CheckState = Val(Value)
            ElseIf _Option = "ALLOW_ALL_GO_TO_OPTION" Then
                CHK_ALLOW_ALL_GO_TO_OPTION.CheckState = Val(Value)
            ElseIf _Option = "PACKQTY" Then
                CHK_PACKQTY.CheckState = Val(Value)

            ElseIf _Option = "DEFAULT_UNIT" Then
                ' Value1 holds a unit ID. Tag keeps the numeric ID, and Text shows the matching
                ' Name from Master_Unit, looked up by putting the ID straight into the query. For
                ' example, a stored "4" queries ID='4', and an empty value queries ID='0'.
                TXT_DEFAULT_UNIT.Tag = Val(Value) : TXT_DEFAULT_UNIT.Text = General_Class.SingleString("Select Name From Master_Unit Where ID='" & TXT_DEFAULT_UNIT.Tag & "'")
            ElseIf _Option = "BATCH" Then
                CHK_BATCH.CheckState = Val(Value)

            ElseIf _Option = "AUTOBATCH" Then
                CHK_AUTOBATCH.CheckState = Val(Value)
            ElseIf _Option = "EXPIRYDATE" Then
                CHK_EXPIRYDATE.CheckState = Val(Value)

            ElseIf _Option = "SEPARATE_ROW_UNIT" Then
                TXT_SEPARATE_ROW_UNIT.Text = Value

            ElseIf _Option = "NOTDUPLICATEBARCODE" Then
                CHK_NOTDUPLICATEBARCODE.CheckState = Val(Value)
            ElseIf _Option = "NOTDUPLICATESHORTNAME" Then
                CHK_NOTDUPLICATESHORTNAME.CheckState = Val(Value)
            ElseIf _Option = "PURCHASECASHDIALOG" Then
                CHK_PURCHASECASHDIALOG.CheckState = Val(Value)
            ElseIf _Option = "SALESCASHDIALOG" Then
                CHK_SALESCASHDIALOG.CheckState = Val(Value)

            ElseIf _Option = "CODE" Then
                CHK_CODE.CheckState = Val(Value)
            ElseIf _Option = "GROUPGRANDONLY" Then
                CHK_GROUPGRANDONLY.CheckState = Val(Value)
            ElseIf _Option = "CREDIT_ALLOW" Then
                CHK_CREDIT_ALLOW.CheckState = Val(Value)
            ElseIf _Option = "NETAMOUNT_ADJUST_QTY" Then
                CHK_NETAMOUNT_ADJUST_QTY.CheckState = Val(Value)

            ElseIf _Option = "EDITCOMPANYUSER" Then
                CHK_EDITCOMPANYUSER.CheckState = Val(Value)
            ElseIf _Option = "UNSET_REPRINT_SEARCH_SETPRINT_CASHIER" Then
                CHK_UNSET_REPRINT_SEARCH_SETPRINT_CASHIER.CheckState = Val(Value)
            ElseIf _Option = "SET_ENABLE_QTY_ONLY_CASHIER" Then
                CHK_SET_ENABLE_QTY_ONLY_CASHIER.CheckState = Val(Value)

            ElseIf _Option = "DEFAULT_ACCOUNT" Then
                CHK_DEFAULT_ACCOUNT.CheckState = Val(Value)
            ElseIf _Option = "SALESALERT" Then
                CHK_SALESALERT.CheckState = Val(Value)

            ElseIf _Option = "ALLOW_PROFIT_OPTION_IN_BATCHDIALOG" Then
                CHK_ALLOW_PROFIT_OPTION_IN_BATCHDIALOG.CheckState = Val(Value)

            ElseIf _Option = "SET_ENABLE_QTY_ONLY_CASHIER_SALES_HEADER" Then
                CHK_SET_ENABLE_QTY_ONLY_CASHIER_SALES_HEADER.CheckState = Val(Value)

            ElseIf _Option = "ALLOW_NEW_SALES_VOUCHER_EDIT_MODE" Then
                CHK_ALLOW_NEW_SALES_VOUCHER_EDIT_MODE.CheckState = Val(Value)


            ElseIf _Option = "DAY_USER_BILL_VNO" Then
                CHK_DAY_USER_BILL_VNO.CheckState = Val(Value)


            ElseIf _Option = "PURCHASEGROUPGRANDONLY" Then
                CHK_PURCHASEGROUPGRANDONLY.CheckState = Val(Value)


            ElseIf _Option = "SALES_GRIDREADONLY_CASHIER" Then
                CHK_SALES_GRIDREADONLY_CASHIER.CheckState = Val(Value)



            ElseIf _Option = "EXPIRYPRODUCT" Then
                ' Combo settings such as this one copy Value1 as plain text, so the combo shows
                ' exactly the stored string.
                CMB_EXPIRYPRODUCT.Text = Value
            ElseIf _Option = "BARCODE_FOCUS" Then
                CHK_BARCODE_FOCUS.CheckState = Val(Value)
            ElseIf _Option = "ZEROQTY" Then
                CHK_ZEROQTY.CheckState = Val(Value)
            ElseIf _Option = "BENEFIT_SEARCH" Then
                CHK_BENEFIT_SEARCH.CheckState = Val(Value)
            ElseIf _Option = "AFTER_SALES_HEADER_CLEAR" Then
                CHK_AFTER_SALES_HEADER_CLEAR.CheckState = Val(Value)
            ElseIf _Option = "AFTER_SALES_DIRECT_BARCODE_FOCUS" Then
                CHK_AFTER_SALES_DIRECT_BARCODE_FOCUS.CheckState = Val(Value)

            ElseIf _Option = "HEADER_EDIT_ON_ENTER" Then
                CHK_HEADER_EDIT_ON_ENTER.CheckState = Val(Value)

            ElseIf _Option = "AFTER_PURCHASE_HEADER_CLEAR" Then
                CHK_AFTER_PURCHASE_HEADER_CLEAR.CheckState = Val(Value)
            ElseIf _Option = "AFTER_PURCHASE_DIRECT_BARCODE_FOCUS" Then
                CHK_AFTER_PURCHASE_DIRECT_BARCODE_FOCUS.CheckState = Val(Value)
            ElseIf _Option = "NEGATIVESTOCK" Then
                ' The negative-stock setting is a text choice, not a 0/1 flag, so its stored text
                ' goes straight into the combo without going through Val.
                CMB_NEGATIVESTOCK.Text = Value
            ElseIf _Option = "PRODUCTSEARCH" Then
                CMB_PRODUCTSEARCH.Text = Value

            ElseIf _Option = "BATCHSELECTHIDEZEROQTY" Then
                CHK_BATCHSELECTHIDEZEROQTY.CheckState = Val(Value)
            ElseIf _Option = "MEDICAL" Then
                CHK_MEDICAL.CheckState = Val(Value)
            ElseIf _Option = "NEWCASHFORM" Then
                CHK_NEWCASHFORM.CheckState = Val(Value)
            ElseIf _Option = "ALLOW_CHANGE_BATCH_PRODUCT" Then
                CHK_ALLOW_CHANGE_BATCH_PRODUCT.CheckState = Val(Value)
            ElseIf _Option = "Shiftclose" Then
                CHK_Shiftclose.CheckState = Val(Value)
            End If

        Next H

    End Sub


End Class
