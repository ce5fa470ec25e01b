' Load runs LOADDATA, then sets two checkboxes from values fetched by AssignTempSettings in Get
' mode.
Imports DevExpress.XtraEditors
Partial Public Class GENERALOPTION
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub GENERALOPTION_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        LOADDATA()
        ' Errors are swallowed, and a failure on the first read skips the second checkbox.
        Try
            CHK_NOTALLOWDATECHANGE.CheckState = General_Class.AssignTempSettings("NOTALLOWDATECHANGE", "", "Get", Nothing)
            CHK_UNSET_REPRINT_SEARCH_SETPRINT.CheckState = General_Class.AssignTempSettings("UNSET_REPRINT_SEARCH_SETPRINT", "", "Get", Nothing)
        Catch ex As Exception

        End Try
    End Sub

End Class
