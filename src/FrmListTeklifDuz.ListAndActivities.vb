Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.Utils
Imports DevExpress.XtraPrinting
Imports ObredexCommon
Imports DevExpress.XtraEditors.Repository
Imports ObredexForms
Imports DevExpress.XtraBars
Imports ObredexCariForms
Imports ObredexCrmForms
Imports DevExpress.XtraPivotGrid
Imports DevExpress.XtraTreeList
Imports ObredexStokForms

Partial Public Class FrmListTeklifDuz
    Inherits DevExpress.XtraEditors.XtraForm

    Public Sub getir()
        Try
            ' Baglanti is shared by every handler. Opening a connection that is already open
            ' throws, so it is closed first.
            If Baglanti.State = ConnectionState.Open Then Baglanti.Close()
            Baglanti.Open()

            Dim komut As New SqlCommand
            komut.Connection = Baglanti
            ' The status is taken from the activity with the highest TEKAKTSIRANO for the quote.
            ' 'Oluşturuldu' is shown as 'Hazırlanıyor', and NULL or any unlisted status is shown
            ' as 'Bekliyor'. GridView1_RowStyle compares against these exact labels, so keep the
            ' two in step.
            komut.CommandText = "SELECT 
(SELECT TOP 1 TEKAKTEKLEMETAR FROM " + ObredexCommon.Islemler.Taldelor.TaldelorName + "..TEKAKT WITH(NOLOCK) WHERE TEKAKTREFNO=TEKFISREFNO AND TEKAKTMODUL=101 ORDER BY TEKAKTEKLEMETAR desc) AS TEKAKTEKLEMETAR,
CASE WHEN ISNULL(DURUMU,'')='Oluşturuldu' THEN '' else 
(SELECT TOP 1 TEKAKTNOT FROM " + ObredexCommon.Islemler.Taldelor.TaldelorName + "..TEKAKT WITH(NOLOCK) WHERE TEKAKTMODUL=101 AND TEKAKTREFNO=TEKFISREFNO ORDER BY TEKAKTSIRANO DESC) END AKTNOT, 
CASE WHEN ISNULL(DURUMU,'')='Kazanıldı' then 'Kazanıldı' when ISNULL(DURUMU,'')='Kaybedildi' then 'Kaybedildi' WHEN ISNULL(DURUMU,'')='Oluşturuldu' THEN 'Hazırlanıyor'  else 'Bekliyor' end Durumu,TEKFISTAR,
TEKFISREFNO,TEKFISIPTALFLAG,TEKFISEVRAKNO,convert(varchar(10),TEKFISTERMINTAR,104) as TEKFISTERMINTAR,convert(varchar(10),TEKFISTALEPTAR,104) as TEKFISTALEPTAR,TEKFISODEMETIPI,
TEKFISGECERLILIKSURESI,convert(varchar(10),TEKFISVADETAR,104) as TEKFISVADETAR,TEKFISTESLIMATTIPI,
TEKFISSATKOD,TEKFISTALEPNO,(SELECT TOP 1 TEKAKTEKLEYEN FROM " + ObredexCommon.Islemler.Taldelor.TaldelorName + "..TEKAKT WITH(NOLOCK) 
WHERE TEKAKTMODUL=101 AND TEKAKTSIRANO=1 AND TEKAKTREFNO=TEKFISREFNO) AS EKLEYEN,
(SELECT TEKIPTLNDBASLIK FROM " + ObredexCommon.Islemler.SirketName + "..TEKIPTLND WITH(NOLOCK) 
WHERE TEKIPTLNDID=(SELECT TOP 1 TEKAKTNEDEN FROM " + ObredexCommon.Islemler.Taldelor.TaldelorName + "..TEKAKT WITH(NOLOCK) WHERE TEKAKTREFNO=TEKFISREFNO AND TEKAKTNEDEN>0)) AS NEDEN,
TEKFISKARTTIPI,TEKFISCARKOD,TEKFISUNVAN,TEKFISCARYETKILI,TEKFISGCFLAG,TEKFISDEPOKOD,TEKFISNOT,
case WHEN TEKFISFIYTIP='Firesiz' THEN CASE WHEN TEKFISDOVKOD='TL' THEN TEKFISTOPTUTAR ELSE TEKFISTOPTUTAR*TEKFISDOVKURU END ELSE CASE WHEN TEKFISDOVKOD='TL' THEN TEKFISTOPTUTAR2 ELSE TEKFISTOPTUTAR2*TEKFISDOVKURU END END AS TEKFISTOPTUTAR,
case WHEN TEKFISFIYTIP='Firesiz'  THEN CASE WHEN TEKFISDOVKOD='TL' THEN TEKFISTOPKDV ELSE  TEKFISTOPKDV*TEKFISDOVKURU  END  ELSE CASE WHEN TEKFISDOVKOD='TL' THEN TEKFISTOPKDV2 ELSE TEKFISTOPKDV2*TEKFISDOVKURU END END AS TEKFISTOPKDV,
case WHEN TEKFISFIYTIP='Firesiz'  THEN  CASE WHEN TEKFISDOVKOD='TL' THEN TEKFISGENTOPLAM ELSE  TEKFISGENTOPLAM*TEKFISDOVKURU END ELSE CASE WHEN  TEKFISDOVKOD='TL' THEN TEKFISGENTOPLAM2 ELSE TEKFISGENTOPLAM2*TEKFISDOVKURU END END AS TEKFISGENTOPLAM,
case WHEN TEKFISFIYTIP='Firesiz'  THEN  CASE WHEN TEKFISDOVKOD='TL' THEN 0 ELSE  TEKFISGENTOPLAM END ELSE CASE WHEN  TEKFISDOVKOD='TL' THEN 0 ELSE TEKFISGENTOPLAM2 END END AS TEKFISDOVGENTOPLAM,TEKFISDOVKOD,
case when TEKFISTIP=1 then 'Düz Teklif' else 'Prosesli Teklif' end as TEKFISTIP FROM (select (SELECT TOP 1 TEKAKTDURUMU FROM " + ObredexCommon.Islemler.Taldelor.TaldelorName + "..TEKAKT WITH(NOLOCK) WHERE TEKAKTREFNO=TEKFISREFNO AND TEKAKTMODUL=101
AND TEKAKTSIRANO=(SELECT MAX(TEKAKTSIRANO) FROM " + ObredexCommon.Islemler.Taldelor.TaldelorName + "..TEKAKT WITH(NOLOCK) WHERE TEKAKTREFNO=TEKFISREFNO AND TEKAKTMODUL=101)) AS DURUMU,
* from " + ObredexCommon.Islemler.Taldelor.TaldelorName + "..TSACTEKFIS WITH(NOLOCK) WHERE YEAR(TEKFISTAR) NOT IN (2017,2018,2019))SS ORDER BY  TEKFISTAR desc"


            Dim da As New SqlDataAdapter(komut)
            Dim dt As New DataTable
            da.Fill(dt)
            Me.GridControl1.DataSource = dt
            Baglanti.Close()
        Catch ex As Exception

        End Try
    End Sub


    Private Sub GridControl1_DoubleClick(sender As Object, e As EventArgs) Handles GridControl1.DoubleClick
        Try
            ' A negative handle means a group row or no row, and neither carries a quote.
            If GridView1.FocusedRowHandle < 0 Then Return
            Dim TeklifRefNo As Integer = GridView1.GetFocusedRowCellValue("TEKFISREFNO")
            Dim CariKod As String = GridView1.GetFocusedRowCellValue("TEKFISCARKOD").ToString.Trim
            ' In dialog mode the picked quote is handed back to the caller and setting
            ' DialogResult closes the form. Otherwise the quote opens in its own window.
            If FormDialog Then
                ' Result must already be a list whenever FormDialog is set.
                Result.Add(New IResult() With {.RefNo = TeklifRefNo, .CarKod = CariKod})
                DialogResult = Windows.Forms.DialogResult.OK
            Else
                Dim frm As New FrmTeklifDuz
                frm.Eski_teklifduz(TeklifRefNo)
                frm.Show()
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub GridControl1_EditorKeyDown(sender As Object, e As KeyEventArgs) Handles GridControl1.EditorKeyDown, GridControl1.KeyDown
        Try
            ' Enter behaves like a double click and Escape closes the list.
            If e.KeyCode = Keys.Enter Then GridControl1_DoubleClick(sender, e)
            If e.KeyCode = Keys.Escape Then Me.Close()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub BarButtonItem4_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem4.ItemClick
        Try
            Me.Close()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub BarButtonItem2_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem2.ItemClick
        Try
            GridControl1_DoubleClick(sender, e)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub BarButtonItem12_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem12.ItemClick
        Try
            If GridView1.FocusedRowHandle < 0 Then Exit Sub
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowDefaultWaitForm("Lütfen Bekleyiniz", "Yükleniyor ...")
            ' KARTTIPI "1" opens the card in the Firma module, and any other value opens it in the
            ' Cari module.
            If GridView1.GetFocusedRowCellValue("TEKFISKARTTIPI").ToString.Trim = "1" Then
                Dim CarKartForm As New FrmCariKart(Obredex.Enums.Moduller.Firma, FrmCariKart.PotType.None)
                CarKartForm.Eski_carkart(GridView1.GetFocusedRowCellValue("TEKFISCARKOD").ToString)
                CarKartForm.ShowDialog()
            Else
                Dim CarKartForm As New FrmCariKart(Obredex.Enums.Moduller.Cari, FrmCariKart.PotType.None)
                CarKartForm.Eski_carkart(GridView1.GetFocusedRowCellValue("TEKFISCARKOD").ToString)
                CarKartForm.ShowDialog()
            End If

            DevExpress.XtraSplashScreen.SplashScreenManager.CloseDefaultWaitForm()

        Catch ex As Exception

        End Try
    End Sub

    Private Sub GroupControl1_CustomButtonClick(sender As Object, e As DevExpress.XtraBars.Docking2010.BaseButtonEventArgs) Handles GroupControl1.CustomButtonClick
        Try
            ' Button group 1 shows column customization and group 2 best-fits the columns. Any
            ' other button toggles the group panel.
            If e.Button.Properties.GroupIndex = 1 Then
                GridView1.ColumnsCustomization()
            ElseIf e.Button.Properties.GroupIndex = 2 Then
                GridView1.BestFitColumns()
            Else
                If GridView1.OptionsView.ShowGroupPanel = False Then
                    GridView1.OptionsView.ShowGroupPanel = True
                Else
                    GridView1.OptionsView.ShowGroupPanel = False
                End If


            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub GridView1_RowCountChanged(sender As Object, e As EventArgs) Handles GridView1.RowCountChanged
        Try

            ' DataRowCount counts data rows only, so a list showing only group rows still disables
            ' the buttons. BarButtonItem10 and BarButtonItem1 follow the row count alone. The
            ' others are also switched by the focused row.
            If GridView1.DataRowCount = 0 Then
                BarButtonItem10.Enabled = False
                BarButtonItem2.Enabled = False
                BarButtonItem3.Enabled = False
                BarButtonItem19.Enabled = False
                BarSubItem1.Enabled = False
                BarButtonItem12.Enabled = False
                BarButtonItem1.Enabled = False
            Else
                BarButtonItem1.Enabled = True
                BarButtonItem10.Enabled = True
                BarButtonItem2.Enabled = True
                BarButtonItem3.Enabled = True
                BarButtonItem19.Enabled = True
                BarSubItem1.Enabled = True
                BarButtonItem12.Enabled = True
            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub BarButtonItem3_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem3.ItemClick
        'Activite Ekleme
        Try
            If GridView1.FocusedRowHandle < 0 Then
                Msg.Mesaj("Lütfen Teklif Seçimi Yapınız ...", True)
                Exit Sub
            End If
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowDefaultWaitForm("Lütfen Bekleyiniz", "Yükleniyor ...")
            Dim frm As New FrmAktivite(GridView1.GetFocusedRowCellValue("TEKFISREFNO"), "", 101, True)
            frm.Yeni_teklifduz_activite()
            frm.ShowDialog()

            DevExpress.XtraSplashScreen.SplashScreenManager.CloseDefaultWaitForm()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub BarButtonItem5_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem5.ItemClick, BarButtonItem6.ItemClick, BarButtonItem7.ItemClick, BarButtonItem15.ItemClick

        'JASPER YENİ RAPOR'
        Try
            If Baglanti.State = ConnectionState.Open Then Baglanti.Close()
            Baglanti.Open()

            Dim komut As New SqlCommand
            komut.Connection = Baglanti
            komut.CommandText = "select * from " + ObredexCommon.Islemler.Taldelor.TaldelorName + "..TSACTEKHAR INNER JOIN " + ObredexCommon.Islemler.Taldelor.TaldelorName + "..TSACTEKFIS
ON TEKHARREFNO=TEKFISREFNO WHERE TEKFISREFNO=@RefNo"
            komut.Parameters.AddWithValue("@RefNo", GridView1.GetFocusedRowCellValue("TEKFISREFNO").ToString.Trim)

            Dim da As New SqlDataAdapter(komut)
            Dim dt As New DataTable
            da.Fill(dt)
            ' This relies on the 'Düz Teklif' label that getir builds from TEKFISTIP=1. Renaming
            ' that label sends every quote to group 2.
            Dim PRaporGrubu As String = If(GridView1.GetFocusedRowCellValue("TEKFISTIP").ToString.Trim = "Düz Teklif", 1, 2).ToString
            Dim Eklenecek As Integer = 0
            ' The line count is padded up to the next step. In group 1, 5 lines give 4 and 10
            ' lines give 2. In group 2, 14 lines give 1. Above 32 (group 1) or 35 (group 2) the
            ' value stays 0.
            If PRaporGrubu = "1" Then
                If dt.Rows.Count <= 9 Then
                    Eklenecek = 9 - dt.Rows.Count
                ElseIf dt.Rows.Count <= 12 Then
                    Eklenecek = 12 - dt.Rows.Count
                ElseIf dt.Rows.Count <= 32 Then
                    Eklenecek = 32 - dt.Rows.Count
                End If
            Else
                If dt.Rows.Count <= 13 Then
                    Eklenecek = 13 - dt.Rows.Count
                ElseIf dt.Rows.Count <= 15 Then
                    Eklenecek = 15 - dt.Rows.Count
                ElseIf dt.Rows.Count <= 35 Then
                    Eklenecek = 35 - dt.Rows.Count
                End If
            End If

            ' Header totals are read from the first joined row, because the inner join repeats the
            ' TSACTEKFIS columns on every line.
            Dim TopTutar As Decimal = dt.Rows(0)("TEKFISTOPTUTAR")
            Dim TopKdv As Decimal = dt.Rows(0)("TEKFISTOPKDV")
            Dim GenTop As Decimal = dt.Rows(0)("TEKFISGENTOPLAM")
            Dim TopTutarDoviz As Decimal = dt.Rows(0)("TEKFISTOPTUTAR2")
            Dim TopKdvDoviz As Decimal = dt.Rows(0)("TEKFISTOPKDV2")
            Dim GenTopDoviz As Decimal = dt.Rows(0)("TEKFISGENTOPLAM2")
            Dim TeslimatTuru As String = dt.Rows(0)("TEKFISTESLIMATTIPI").ToString.Trim
            Dim Gecerlilik As String = dt.Rows(0)("TEKFISVADETAR").ToString
            Dim TeklifTarihi As String = dt.Rows(0)("TEKFISTERMINTAR").ToString
            Dim OdemeTuru As String = dt.Rows(0)("TEKFISODEMETIPI").ToString.Trim

            ' JASPER DATASET YÖNTEMİ
            komut.CommandText = "select top " + Eklenecek.ToString + "  * from " + ObredexCommon.Islemler.Taldelor.TaldelorName + "..TSACTEKHAR2 A INNER JOIN " + ObredexCommon.Islemler.Taldelor.TaldelorName + "..TTSACEKFIS2 B 
ON A.TEKHARREFNO=B.TEKFISREFNO WHERE B.TEKFISREFNO=1"
            ' Eklenecek sets the TOP count of the query text built just above.
            Dim dt2 As New SqlDataAdapter(komut)

            dt2.Fill(dt)
            If Baglanti.State = ConnectionState.Open Then Baglanti.Close()
        Catch ex As Exception
            If Baglanti.State = ConnectionState.Open Then Baglanti.Close()
            Msg.Hata(ex)
        End Try
    End Sub


    Private Sub BarButtonItem8_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem8.ItemClick
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowDefaultWaitForm("Lütfen Bekleyiniz", "Yükleniyor ...")
            getir()
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseDefaultWaitForm()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub GridView1_FocusedRowObjectChanged(sender As Object, e As FocusedRowObjectChangedEventArgs) Handles GridView1.FocusedRowObjectChanged
        Try
            ' With no quote focused, the detail grids are cleared and no query runs.
            If GridView1.FocusedRowHandle < 0 Then
                BarButtonItem12.Enabled = False
                BarButtonItem3.Enabled = False
                BarButtonItem2.Enabled = False
                BarSubItem1.Enabled = False
                BarButtonItem19.Enabled = False
                GridControl2.DataSource = ""
                GridControl3.DataSource = ""
                GridControl7.DataSource = ""
                Exit Sub
            Else
                BarButtonItem12.Enabled = True
                BarButtonItem3.Enabled = True
                BarButtonItem2.Enabled = True
                BarSubItem1.Enabled = True
                BarButtonItem19.Enabled = True

            End If

            If Baglanti.State = ConnectionState.Open Then Baglanti.Close()
            Baglanti.Open()

            Dim komut As New SqlCommand
            Dim da As New SqlDataAdapter(komut)

            komut.Connection = Baglanti
            ' The history is ordered by TEKAKTSIRANO, and it uses the same TEKAKTMODUL value as
            ' the list query.
            komut.CommandText = "select * from " + ObredexCommon.Islemler.Taldelor.TaldelorName + "..TEKAKT WITH(NOLOCK) WHERE TEKAKTREFNO=@RefNo AND TEKAKTMODUL=101
            ORDER BY TEKAKTSIRANO"
            komut.Parameters.AddWithValue("@RefNo", GridView1.GetFocusedRowCellValue("TEKFISREFNO").ToString.Trim)
            da.SelectCommand = komut
            Dim dt As New DataTable
            da.Fill(dt)
            ' Rebinding this grid moves GridView3's focus, which reloads GridControl4.
            GridControl3.DataSource = dt
        Catch ex As Exception
            ' On any failure all detail grids are emptied, so no activities from a previously
            ' focused quote remain.
            GridControl2.DataSource = ""
            GridControl3.DataSource = ""
            GridControl7.DataSource = ""
        End Try
    End Sub

    Private Sub DockManager1_DestroyAutoHideContainer(sender As Object, e As DevExpress.XtraBars.Docking.AutoHideContainerEventArgs) Handles DockManager1.DestroyAutoHideContainer
        Try
            ' The layout is saved per user code under a users folder relative to the working
            ' directory. It is written each time an auto-hide container is destroyed.
            DockManager1.SaveLayoutToXml(".\users\" & ObredexCommon.Islemler.KulKod & "_teklif_dockpanel2")
        Catch ex As Exception
        End Try
    End Sub

    Private Sub GridView3_FocusedRowObjectChanged(sender As Object, e As FocusedRowObjectChangedEventArgs) Handles GridView3.FocusedRowObjectChanged

        Try

            Dim SrvBaglanti As SqlConnection
            ' This uses its own connection built from the shared connection string. Binding
            ' GridControl3 in GridView1's handler can raise this event while Baglanti is still
            ' open there, and the shared connection is left untouched.
            SrvBaglanti = New SqlConnection(Baglanti.ConnectionString)
            If SrvBaglanti.State = ConnectionState.Open Then SrvBaglanti.Close()
            SrvBaglanti.Open()

            Dim komut As New SqlCommand
            Dim da As New SqlDataAdapter(komut)
            komut.Connection = SrvBaglanti
            komut.CommandText = "SELECT TEKAKTILGSATKOD FROM " + ObredexCommon.Islemler.Taldelor.TaldelorName + "..TEKAKTILG
WHERE TEKAKTILGREFNO=@RefNo
AND TEKAKTILGSIRANO=@SiraNo
AND TEKAKTILGMODUL='" & 101 & "'"
            komut.Parameters.AddWithValue("@RefNo", GridView3.GetFocusedRowCellValue("TEKAKTREFNO").ToString.Trim)
            komut.Parameters.AddWithValue("@SiraNo", GridView3.GetFocusedRowCellValue("TEKAKTSIRANO").ToString.Trim)
            Dim dt As New DataTable
            da.Fill(dt)
            Me.GridControl4.DataSource = dt

            If SrvBaglanti.State = ConnectionState.Open Then SrvBaglanti.Close()

        Catch ex As Exception
            GridControl4.DataSource = ""
        End Try
    End Sub

    Private Sub GridControl3_DoubleClick(sender As Object, e As EventArgs) Handles GridControl3.DoubleClick
        'Aktivite sekmesinde uygulanır
        Try
            If GridView3.DataRowCount = 0 Then Exit Sub
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowDefaultWaitForm("Lütfen Bekleyiniz", "Yükleniyor ...")
            Dim Act As New FrmAktivite(GridView3.GetFocusedRowCellValue("TEKAKTREFNO").ToString.Trim, "", 101, True)

            Act.Eski_teklifduz_activite(GridView3.GetFocusedRowCellValue("TEKAKTREFNO").ToString.Trim, GridView3.GetFocusedRowCellValue("TEKAKTSIRANO").ToString.Trim, "")

            ' The wait form is closed before ShowDialog so it does not sit over the activity
            ' dialog.
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseDefaultWaitForm()
            Act.ShowDialog()

        Catch ex As Exception
        End Try
    End Sub

    Private Sub BarButtonItem16_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem16.ItemClick
        Try
            ' With no focused quote, CariKod is empty and the new quote opens without a customer.
            Dim CariKod As String = If(GridView1.FocusedRowHandle >= 0, GridView1.GetFocusedRowCellValue("TEKFISCARKOD"), "")
            Dim Tip As String = If(GridView1.FocusedRowHandle >= 0, GridView1.GetFocusedRowCellValue("TEKFISKARTTIPI"), "")
            ' Only KARTTIPI "1" counts as a registered customer, and every other value, including
            ' empty, is treated as unregistered.
            If Tip = "1" Then
                Tip = "Kayıtlı"
            Else
                Tip = "Kayıtsız"
            End If
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowDefaultWaitForm("Lütfen Bekleyiniz", "Yükleniyor ...")

            ' This differs from BarButtonItem17 only in the constructor argument.
            Dim Curhafiza As New FrmTeklifDuz(1)
            Curhafiza.Yeni_teklifduz(2)
            If CariKod <> "" Then
                Curhafiza.Carigetir_teklif(CariKod, Tip)

            End If
            Curhafiza.Show()
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseDefaultWaitForm()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub BarButtonItem17_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem17.ItemClick
        Try
            Dim CariKod As String = If(GridView1.FocusedRowHandle >= 0, GridView1.GetFocusedRowCellValue("TEKFISCARKOD"), "")
            Dim Tip As String = If(GridView1.FocusedRowHandle >= 0, GridView1.GetFocusedRowCellValue("TEKFISKARTTIPI"), "")
            If Tip = "1" Then
                Tip = "Kayıtlı"
            Else
                Tip = "Kayıtsız"
            End If

            DevExpress.XtraSplashScreen.SplashScreenManager.ShowDefaultWaitForm("Lütfen Bekleyiniz", "Yükleniyor ...")
            Dim Curhafiza As New FrmTeklifDuz(2)
            Curhafiza.Yeni_teklifduz(2)
            If CariKod <> "" Then
                Curhafiza.Carigetir_teklif(CariKod, Tip)

            End If
            Curhafiza.Show()
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseDefaultWaitForm()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub GridView1_RowStyle(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowStyleEventArgs) Handles GridView1.RowStyle
        Try
            ' Negative handles are group rows and keep the default look. 'Hazırlanıyor' rows also
            ' keep it. BackColor2 is the second colour of the row gradient.
            If e.RowHandle >= 0 Then
                If GridView1.GetRowCellValue(e.RowHandle, "Durumu").ToString.Trim = "Kazanıldı" Then
                    e.Appearance.BackColor = System.Drawing.Color.YellowGreen
                    e.Appearance.BackColor2 = System.Drawing.Color.White
                ElseIf GridView1.GetRowCellValue(e.RowHandle, "Durumu").ToString.Trim = "Kaybedildi" Then
                    e.Appearance.BackColor = System.Drawing.Color.Salmon
                    e.Appearance.BackColor2 = System.Drawing.Color.White
                ElseIf GridView1.GetRowCellValue(e.RowHandle, "Durumu").ToString.Trim = "Bekliyor" Then
                    e.Appearance.BackColor = System.Drawing.Color.Yellow
                    e.Appearance.BackColor2 = System.Drawing.Color.White
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

End Class
