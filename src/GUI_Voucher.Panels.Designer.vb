Partial Class GUI_Voucher
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents PNL_Left As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PREVIEWPANEL As DevExpress.XtraEditors.PanelControl
    Friend WithEvents toppanel As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PNL_Right As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LeftBottomPanel As DevExpress.XtraEditors.PanelControl
    Friend WithEvents BTNToolTip As System.Windows.Forms.Button
    Friend WithEvents CMSField As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents CMIDeletefield As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CMIDuplicatefield As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CMIFMoveup As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CMIFMovedown As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CMSHeader As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents CMINewline As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CMIPasteline As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CMIBill As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents CMINewbill As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CMIOpenbill As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CMIDuplicateBill As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CMIRefresh As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CMIDeletebill As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CMSZoom As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents CMIZoomin As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CMIZoomout As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CMIExit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CMSLine As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents CMINewfield As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CMIDuplicateline As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CMIDeleteline As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CMICopyline As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CMILMoveup As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CMILMovedown As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CMIUnSetExceptthis As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CMIExportto As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CMIImportfrom As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CMIReplace As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BTN_Hiderightpanel As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BTN_Hideleftpanel As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CMIImportlines As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents TSPage As System.Windows.Forms.ComboBox
    Public WithEvents PreviewOnTab As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PRINTING As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Preview As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CMIZoomout007 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CMIZoomin007 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TVNo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TreeView As System.Windows.Forms.TreeView
    Friend WithEvents PropertyGrid1 As System.Windows.Forms.PropertyGrid
    Friend WithEvents BTN_BILLNAME As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl

End Class
