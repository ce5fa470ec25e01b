''' <summary>Main_Purchase's date dialog: the month calendar (MCalender.SetDate before, SelectionStart after OK).</summary>
Public Class DATESEARCH
    Inherits frmMonthCalender
End Class
