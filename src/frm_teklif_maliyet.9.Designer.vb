Partial Class frm_teklif_maliyet
    Inherits DevExpress.XtraEditors.XtraForm

End Class
