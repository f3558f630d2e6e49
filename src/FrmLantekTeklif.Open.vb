' Builds a quotation screen for cut sheet-metal nests. Opened from FrmLantekMenu, getir copies the
' nests ticked in the menu's sheet grid, and their matching parts, into local tables shown in the
' grids and the pivot. The integer constructor takes a record id instead and never reads the menu.
' A customer request number typed into txttalepno and confirmed with Enter fills the customer
' fields, the customer detail grid and the request's file folder. CheckEdit1 then moves each
' sheet's reject weight between the HURDA and ISKARTA columns.
Imports DevExpress.Utils
Imports DevExpress.XtraPivotGrid
Imports DevExpress.XtraPrinting
Imports ObredexResources
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraTreeList
Imports DevExpress.XtraTreeList.Columns
Imports ObredexCommon.Islemler
Imports ObredexCommon.Obredex


Partial Public Class FrmLantekTeklif
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    Dim bekle As Boolean = False
    ''' <summary>
    ''' Created here but replaced in the first constructor by the caller's menu, so getir reads the
    ''' grids of the form that opened this one.
    ''' </summary>
    Dim frm As New FrmLantekMenu
    Dim Cevir As New ObredexCommon.Obredex.Convert
    Dim Fill As New ObredexCommon.Obredex.Data.DataFill
    ''' <summary>
    ''' Two connections: lantek is used for the schema queries in getir, Baglan for the request
    ''' lookup in talepgetir. Each is opened and closed inside one method call.
    ''' </summary>
    Dim lantek As New SqlClient.SqlConnection(ObredexCommon.Islemler.Lantek.LantekCommand.ConnectionString)
    Dim Baglan As New SqlClient.SqlConnection(ObredexCommon.Islemler.Command.Connection.ConnectionString)

    Sub New(ByVal ffrm As FrmLantekMenu)
        ' Bu çağrı, tasarımcı için gereklidir.
        InitializeComponent()
        ' InitializeComponent() çağrısından sonra gereken olası başlatma kodunu ekleyin.
        frm = ffrm
        ' Makes room for the 1-based row numbers drawn by indicator.
        GridView2.IndicatorWidth = 40
        Dim dt As New DataTable
        ' getir must run after InitializeComponent and after frm is set, because it reads frm's
        ' grids and writes this form's controls.
        getir()
        XtraTabControl1.SelectedTabPage = XtraTabPage1
    End Sub
    Sub New(ByVal flantektekid As Integer)
        ' The id is stored before InitializeComponent. This path never calls getir, so the menu
        ' grids are not copied.
        lantektekid = flantektekid
        InitializeComponent()
        GridView2.IndicatorWidth = 40

        eski_projeteklif(lantektekid)
        XtraTabControl1.SelectedTabPage = XtraTabPage1
    End Sub

    Sub getir()
        Try
            If frm IsNot Nothing Then
                txttar.EditValue = Now
                ' Closes a connection a failed earlier call may have left open, so Open does not
                ' throw on an already open connection.
                If lantek.State = ConnectionState.Open Then lantek.Close()
                lantek.Open()
                Dim lantekcmd As New SqlClient.SqlCommand
                lantekcmd.Connection = lantek
                ' Because of WHERE 1=0 this query returns no rows; it only gives dttalep its
                ' column names and types, including the computed ones. Rows.Add below fills the
                ' columns by position, so the order of this SELECT list must match the order of
                ' the values passed there.
                lantekcmd.CommandText = "SELECT T1.RecID, T1.JobRef, T1.NstRef, T1.Quantity, T1.WrkRef as 'Makine', T1.OprRef, T1.MatRef as 'Kalite',
         T1.SThickness as 'Kalınlık', T1.SProfit, 
        T1.SProfitS, T1.SXMax, T1.SYMax, T1.CNC, T1.NOrder, T1.ShtRef, T1.SLength as 'Uzunluk', T1.SWidth as 'Genişlik', T1.SWeight *  T1.Quantity as SWeight,
         T1.SUWeight, T1.ETime, 

(T1.Quantity*T1.SWeight)*(T1.SProfit/100) as TOPKULSAC,
		(T1.SWeight *  T1.Quantity )-(T1.Quantity*T1.SWeight)*(T1.SProfit/100) AS HURDA,
CONVERT(VARCHAR, DATEADD(ms,((T1.ETime*T1.Quantity)*1000), 0), 114) as SAAT,
		((T1.ETime/60)/60)*T1.Quantity as TSure,
	CAST(CAST(( T1.SWeight *  T1.Quantity ) AS numeric(28,9))*	CAST(1-((CAST(T1.SXMax AS numeric(28,0))* CAST(T1.SYMax AS numeric(28,0)))/(T1.SLength *T1.SWidth)) AS numeric(28,4))AS numeric(28,4)) ISKARTA,

        T1.MState, T1.SMSQuant, T2.FFName 
        FROM DIS_NEST_NEST_00000100 AS T1 LEFT OUTER JOIN SYST_OWND_00000100 AS T2 ON T1.RecID=T2.RecordID 
        AND T2.TblRef='DIS_NEST_NEST_00000100' AND T2.DocDsc='CNC' 
        WHERE 1=0 AND (T1.NCategory = 1) ORDER BY T1.NstRef"
                Dim lantekda1 As New SqlClient.SqlDataAdapter(lantekcmd)
                Dim dttalep As New DataTable
                lantekda1.Fill(dttalep)
                ' Added after the SQL columns, so it is the last position in Rows.Add. It receives
                ' the menu's ISKARTA value, while ISKARTA itself starts at 0. This keeps the
                ' original reject weight available for CheckEdit1 to move back and forth.
                dttalep.Columns.Add("ISKARTA2", GetType(System.Decimal))

                ' Also WHERE 1=0: this only gives dtparca its columns. DIS_JobRef is selected
                ' twice, and Rows.Add below passes it twice to keep the positions aligned.
                lantekcmd.CommandText = "SELECT T1.DIS_JobRef,
CONVERT(char(8), DATEADD(ss,(T4.OTime*T1.RQ), '00:00:00'), 108)  as SURE,
T4.OTime*T1.RQ TOPLAMSURE,
SAC.NstRef,
SProfit KULORANI,(T2.Weight)/(SProfit/100)BRUT,
T2.Weight* PARCA.Quantity TOPLAMNET,(T2.Weight* PARCA.Quantity)/(SProfit/100) as TOPLAMBRUT,T1.MnORef,T1.PrdRef,'' PrdRefNo,T1.RQ,T2.Weight,
T1.DIS_JobRef,T1.DIS_NQ, T1.WrkRef, T1.OprRef, T1.DIS_MatRef, T1.DIS_Thickness, T1.IOrder, T1.Quantity, 
SAC.RecID, T2.DIS_CreationM, T1.MState as MState1, T3.MState as MState3, 
T2.DIS_Length, T2.DIS_Width, T2.DIS_CutPerim, T4.OTime,
T2.DIS_RectArea, T2.DIS_ExtArea, T2.Image, T2.DIS_Area,T2.DIS_ExtWeight, T2.DIS_RectWeight ,PARCA.Quantity AS ADET
FROM MMNN_MMOO_00000300 AS T1 
LEFT JOIN DIS_NEST_NEST_00000500 PARCA ON PARCA.MnORef=T1.MnORef
LEFT JOIN DIS_NEST_NEST_00000100 SAC ON SAC.NstRef=PARCA.NstRef
LEFT JOIN MMNN_MMOO_00000100 AS T3 ON ((T3.MnORef = T1.MnORef))
left join MMNN_PPOO_00000200 as T4 on ((T1.PrdRefDst = T4.PrdRef)) , PPRR_PPRR_00000100 AS T2 
WHERE (T1.PrdRefDst = T2.PrdRef) AND 1=0 AND (T1.DIS_Is2DSOp = 1) 
AND (T1.IsOutsourcing = 0) AND (T1.MState <> 0) AND (T1.MState <> 1) "

                Dim parcaadapter As New SqlClient.SqlDataAdapter(lantekcmd)
                Dim dtparca As New DataTable
                parcaadapter.Fill(dtparca)
                For i = 0 To frm.GridView2.DataRowCount - 1
                    ' Only rows ticked in the menu's checkbox selector column are copied. The cell
                    ' value is compared as the text "True".
                    If frm.GridView2.GetRowCellValue(i, "DX$CheckboxSelectorColumn").ToString = "True" Then


                        ' Every value is passed as trimmed text and converted to the column's
                        ' type. The 25th value is a literal 0 for ISKARTA, and the menu's ISKARTA
                        ' goes last into ISKARTA2. A text that cannot be converted throws and ends
                        ' in the Catch below.
                        dttalep.Rows.Add(frm.GridView2.GetRowCellValue(i, "RecID").ToString.Trim, frm.GridView2.GetRowCellValue(i, "JobRef").ToString.Trim, frm.GridView2.GetRowCellValue(i, "NstRef").ToString.Trim, frm.GridView2.GetRowCellValue(i, "Quantity").ToString.Trim, frm.GridView2.GetRowCellValue(i, "Makine").ToString.Trim, frm.GridView2.GetRowCellValue(i, "OprRef").ToString.Trim, frm.GridView2.GetRowCellValue(i, "Kalite").ToString.Trim, frm.GridView2.GetRowCellValue(i, "Kalınlık").ToString.Trim, frm.GridView2.GetRowCellValue(i, "SProfit").ToString.Trim, frm.GridView2.GetRowCellValue(i, "SProfitS").ToString.Trim, frm.GridView2.GetRowCellValue(i, "SXMax").ToString.Trim, frm.GridView2.GetRowCellValue(i, "SYMax").ToString.Trim, frm.GridView2.GetRowCellValue(i, "CNC").ToString.Trim, frm.GridView2.GetRowCellValue(i, "NOrder").ToString.Trim, frm.GridView2.GetRowCellValue(i, "ShtRef").ToString.Trim, frm.GridView2.GetRowCellValue(i, "Uzunluk").ToString.Trim, frm.GridView2.GetRowCellValue(i, "Genişlik").ToString.Trim, frm.GridView2.GetRowCellValue(i, "SWeight").ToString.Trim, frm.GridView2.GetRowCellValue(i, "SUWeight").ToString.Trim, frm.GridView2.GetRowCellValue(i, "ETime").ToString.Trim, frm.GridView2.GetRowCellValue(i, "TOPKULSAC").ToString.Trim, frm.GridView2.GetRowCellValue(i, "HURDA").ToString.Trim, frm.GridView2.GetRowCellValue(i, "SAAT").ToString.Trim, frm.GridView2.GetRowCellValue(i, "TSure").ToString.Trim, 0, frm.GridView2.GetRowCellValue(i, "MState").ToString.Trim, frm.GridView2.GetRowCellValue(i, "SMSQuant").ToString.Trim, frm.GridView2.GetRowCellValue(i, "FFName").ToString.Trim, frm.GridView2.GetRowCellValue(i, "ISKARTA").ToString.Trim)
                        Dim nst As String = frm.GridView2.GetRowCellValue(i, "NstRef").ToString.Trim
                        ' For each selected sheet, every part row in the menu's part grid with the
                        ' same NstRef is copied. A part whose nest is selected twice is copied
                        ' twice.
                        For j = 0 To frm.GridView1.DataRowCount - 1
                            If frm.GridView1.GetRowCellValue(j, "NstRef").ToString.Trim = nst Then
                                Dim alt() As String = Islemler.SplitWords(frm.GridView1.GetRowCellValue(j, "PrdRef").ToString.Trim)
                                Dim altno As String = frm.GridView1.GetRowCellValue(j, "PrdRefNo").ToString.Trim
                                Dim prs As String = frm.GridView1.GetRowCellValue(j, "WrkRef").ToString.Trim


                                dtparca.Rows.Add(frm.GridView1.GetRowCellValue(j, "DIS_JobRef").ToString.Trim, frm.GridView1.GetRowCellValue(j, "SURE").ToString.Trim, frm.GridView1.GetRowCellValue(j, "TOPLAMSURE").ToString.Trim, frm.GridView1.GetRowCellValue(j, "NstRef").ToString.Trim, frm.GridView1.GetRowCellValue(j, "KULORANI").ToString.Trim, frm.GridView1.GetRowCellValue(j, "BRUT").ToString.Trim, frm.GridView1.GetRowCellValue(j, "TOPLAMNET").ToString.Trim, frm.GridView1.GetRowCellValue(j, "TOPLAMBRUT").ToString.Trim, frm.GridView1.GetRowCellValue(j, "MnORef").ToString.Trim, frm.GridView1.GetRowCellValue(j, "PrdRef").ToString.Trim, frm.GridView1.GetRowCellValue(j, "PrdRefNo").ToString.Trim, frm.GridView1.GetRowCellValue(j, "RQ").ToString.Trim, frm.GridView1.GetRowCellValue(j, "Weight").ToString.Trim, frm.GridView1.GetRowCellValue(j, "DIS_JobRef").ToString.Trim, frm.GridView1.GetRowCellValue(j, "DIS_NQ").ToString.Trim, prs, frm.GridView1.GetRowCellValue(j, "OprRef").ToString.Trim, frm.GridView1.GetRowCellValue(j, "DIS_MatRef").ToString.Trim, frm.GridView1.GetRowCellValue(j, "DIS_Thickness").ToString.Trim, frm.GridView1.GetRowCellValue(j, "IOrder").ToString.Trim, frm.GridView1.GetRowCellValue(j, "Quantity").ToString.Trim, frm.GridView1.GetRowCellValue(j, "RecID").ToString.Trim, frm.GridView1.GetRowCellValue(j, "DIS_CreationM").ToString.Trim, frm.GridView1.GetRowCellValue(j, "MState1").ToString.Trim, frm.GridView1.GetRowCellValue(j, "MState3").ToString.Trim, frm.GridView1.GetRowCellValue(j, "DIS_Length").ToString.Trim, frm.GridView1.GetRowCellValue(j, "DIS_Width").ToString.Trim, frm.GridView1.GetRowCellValue(j, "DIS_CutPerim").ToString.Trim, frm.GridView1.GetRowCellValue(j, "OTime").ToString.Trim, frm.GridView1.GetRowCellValue(j, "DIS_RectArea").ToString.Trim, frm.GridView1.GetRowCellValue(j, "DIS_ExtArea").ToString.Trim, frm.GridView1.GetRowCellValue(j, "Image").ToString.Trim, frm.GridView1.GetRowCellValue(j, "DIS_Area").ToString.Trim, frm.GridView1.GetRowCellValue(j, "DIS_ExtWeight").ToString.Trim, frm.GridView1.GetRowCellValue(j, "DIS_RectWeight").ToString.Trim, frm.GridView1.GetRowCellValue(j, "ADET").ToString.Trim)

                            End If
                        Next

                    End If


                Next

                GridControl2.DataSource = dttalep
                GridControl4.DataSource = dtparca
                ' The part grid and the pivot share one DataTable, so a change to it shows in
                ' both.
                PivotGridControl1.DataSource = dtparca
                ' Assumes at least one sheet was ticked. With none, Rows(0) throws, the error is
                ' shown, and the three reset lines below are skipped.
                txtjobref.Text = dttalep.Rows(0).Item("JobRef").ToString.Trim
                txtisinadi.Text = frm.textedit1.Text.Trim
                txtDosyaAdi.Text = frm.txtDosyaAdi.Text.Trim
            End If


            ' Clears the request-dependent file list, path and stored folder until talepgetir
            ' fills them.
            GridControl1.DataSource = ""
            txtyol.Text = ""
            btnanaekran.Tag = ""


        Catch ex As Exception
            Islemler.Msg.Hata(ex)
        Finally
            ' Runs on success and on error, so the lantek connection never stays open after getir.
            If lantek.State = ConnectionState.Open Then lantek.Close()
        End Try
    End Sub
    Private Sub CheckEdit1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckEdit1.CheckedChanged
        Try
            ' Moves each row's ISKARTA2 weight between the two columns. Example: HURDA 50 and
            ' ISKARTA2 8 become HURDA 42, ISKARTA 8 when checked, and return to HURDA 50, ISKARTA
            ' 0 when unchecked. This holds only because CheckedChanged fires on a change, so
            ' checked and unchecked steps alternate.
            If CheckEdit1.Checked = False Then


                For i = 0 To GridView2.DataRowCount - 1
                    ' The cell text is converted to Decimal with the current culture. A conversion
                    ' error is swallowed by the empty Catch, leaving rows after it unchanged.
                    Dim hüsk As Decimal = GridView2.GetRowCellValue(i, "ISKARTA2").ToString
                    Dim hhrd As Decimal = GridView2.GetRowCellValue(i, "HURDA").ToString
                    GridView2.SetRowCellValue(i, "HURDA", hhrd + hüsk)
                    GridView2.SetRowCellValue(i, "ISKARTA", 0)
                Next


            Else
                For i = 0 To GridView2.DataRowCount - 1
                    Dim hüsk As Decimal = GridView2.GetRowCellValue(i, "ISKARTA2").ToString
                    Dim hhrd As Decimal = GridView2.GetRowCellValue(i, "HURDA").ToString
                    GridView2.SetRowCellValue(i, "HURDA", hhrd - hüsk)
                    GridView2.SetRowCellValue(i, "ISKARTA", hüsk)
                Next


            End If


        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Fills the customer fields, the customer detail grid and the folder path for one request
    ''' number. If no request matches, all of these are cleared. Errors are swallowed.
    ''' </summary>
    Sub talepgetir(ByVal talepno As String)
        Try
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim comm As New SqlClient.SqlCommand
            comm.Connection = Baglan
            ' The table is addressed as database..table, with the database name taken from
            ' LantekName. The request number is sent as a parameter, and a Nothing argument
            ' becomes an empty string.
            comm.CommandText = "select TOP 1 MUSTALNO,MUSTALCARKOD,MUSTALCARUNVAN,MUSTALEKLEYEN from " & ObredexCommon.Islemler.Lantek.LantekName & "..TSACMUSTALEP WITH(NOLOCK) WHERE MUSTALNO=@talepno"
            comm.Parameters.AddWithValue("@talepno", If(talepno, ""))
            Dim dr As SqlClient.SqlDataReader = comm.ExecuteReader
            If dr.Read = True Then

                txtcarkod.Text = dr.Item("MUSTALCARKOD").ToString.Trim
                txtcarunvan.Text = dr.Item("MUSTALCARUNVAN").ToString.Trim
                txtsatkod.EditValue = dr.Item("MUSTALEKLEYEN").ToString.Trim
                ' Writing the database value back raises txttalepno_TextChanged, which enables
                ' btntalep for a non-empty number.
                txttalepno.Text = dr.Item("MUSTALNO").ToString.Trim
                ' The reader must be closed before the same command and connection run the next
                ' query. The old parameter is cleared so only @carkod is sent.
                dr.Close()
                comm.Parameters.Clear()
                comm.CommandText = "select * from " & ObredexCommon.Islemler.Lantek.LantekName & "..CARDETAY WITH(NOLOCK) WHERE CARDETKOD=@carkod"
                comm.Parameters.AddWithValue("@carkod", txtcarkod.Text.Trim)
                Dim da As New SqlClient.SqlDataAdapter(comm)
                Dim dt As New DataTable
                da.Fill(dt)
                GridControl3.DataSource = dt
                ' The folder is CustomerFilePath, then the first four characters of the request
                ' number, then the whole number. Example: "ABCD123" gives
                ' CustomerFilePath\ABCD\ABCD123. A number shorter than four characters throws here
                ' after the customer fields are already filled.
                Dim gitcek As String = ObredexCommon.Islemler.Lantek.CustomerFilePath + "\" + txttalepno.Text.Trim.Substring(0, 4) + "\" + txttalepno.Text.Trim
                txtyol.Text = gitcek
                GridControl1.DataSource = Islemler.klasoryukle(gitcek)
                ' The folder path is kept in the button's Tag, next to the path shown in txtyol.
                btnanaekran.Tag = gitcek

            Else
                dr.Close()
                txtcarkod.Text = ""
                txtcarunvan.Text = ""
                txtsatkod.EditValue = ""
                GridControl1.DataSource = ""
                GridControl3.DataSource = ""
                txtyol.Text = ""
                btnanaekran.Tag = ""
            End If

            ' Skipped when an exception occurs, so Baglan may stay open. The Close-if-open at the
            ' start of the next call handles that.
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
        Catch ex As Exception

        End Try

    End Sub
    Private Sub txttalepno_KeyDown(sender As Object, e As KeyEventArgs) Handles txttalepno.KeyDown
        Try
            ' The lookup runs only on Enter, not on each keystroke, which TextChanged handles.
            If e.KeyCode = Keys.Enter Then
                talepgetir(txttalepno.Text.Trim)
            End If


        Catch ex As Exception

        End Try
    End Sub
    Private Sub BarButtonItem3_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem3.ItemClick
        Try
            Me.Close()
        Catch ex As Exception

        End Try

    End Sub

    Public Sub indicator(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowIndicatorCustomDrawEventArgs) Handles GridView2.CustomDrawRowIndicator
        Try
            Dim View As DevExpress.XtraGrid.Views.Grid.GridView = sender
            ' DevExpress gives group and special rows negative handles, so only data rows get a
            ' number. Handle 0 is shown as 1.
            If e.Info.IsRowIndicator And e.RowHandle >= 0 Then
                e.Info.DisplayText = (e.RowHandle + 1).ToString
                e.Appearance.TextOptions.HAlignment = HorzAlignment.Near
            End If

        Catch ex As Exception
            Islemler.Msg.Mesaj(ex.Message, True)
        End Try
    End Sub

    Private Sub txttalepno_TextChanged(sender As Object, e As EventArgs) Handles txttalepno.TextChanged
        Try
            ' An empty request number clears everything talepgetir filled and disables btntalep.
            ' Any other text only enables the button, and the fields keep their old values until
            ' Enter runs the lookup.
            If txttalepno.Text.Trim = "" Then
                txtcarkod.Text = ""
                txtcarunvan.Text = ""
                txtsatkod.EditValue = ""
                btntalep.Enabled = False
                txtyol.Text = ""
                btnanaekran.Tag = ""
                GridControl1.DataSource = ""
                GridControl3.DataSource = ""
            Else
                btntalep.Enabled = True
            End If


        Catch ex As Exception

        End Try
    End Sub
End Class
