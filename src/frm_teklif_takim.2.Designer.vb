Partial Class frm_teklif_takim
    Inherits DevExpress.XtraEditors.XtraForm

End Class
