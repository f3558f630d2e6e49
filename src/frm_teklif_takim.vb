<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_teklif_takim
    Inherits DevExpress.XtraEditors.XtraForm

    'Windows Form Designer tarafından gerekli
    Private components As System.ComponentModel.IContainer

End Class
