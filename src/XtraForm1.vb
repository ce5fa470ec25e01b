''' <summary>
''' Form that handles its wizard control's page-change event without acting on it.
''' </summary>
Public Class XtraForm1

    Private Sub WizardControl1_SelectedPageChanged(sender As Object, e As DevExpress.XtraWizard.WizardPageChangedEventArgs) Handles WizardControl1.SelectedPageChanged

    End Sub
End Class
