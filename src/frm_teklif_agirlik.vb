Public Class frm_teklif_agirlik
    ''' <summary>
    ''' Call InitializeComponent first; every designer control is Nothing until it returns.
    ''' </summary>
    Sub New()

        ' Bu çağrı Windows Form Tasarımcısı için gereklidir.
        InitializeComponent()

    End Sub


End Class
