''' <summary>
''' Lantek's nests (DIS_NEST_NEST_00000100) and their parts, read with the two SELECTs whose column
''' layout FrmLantekTeklif.getir copies. The nests ticked in GridView2's checkbox selector, with
''' their parts in GridView1, the job name (TextEdit1) and the file name (txtDosyaAdi), become a new
''' FrmLantekTeklif.
''' </summary>
Public Class FrmLantekMenu

    Private Sub FrmLantekMenu_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Getir()
    End Sub

    ''' <summary>
    ''' Getir opens its own connection and reuses one command for both SELECTs. It closes the
    ''' connection before binding, so each refresh replaces both grids' data sources with new
    ''' tables. If anything fails, the grids keep their previous data.
    ''' </summary>
    Sub Getir()
        Dim lantek As New SqlClient.SqlConnection(ObredexCommon.Islemler.Lantek.LantekCommand.ConnectionString)
        Try
            lantek.Open()
            Dim lantekcmd As New SqlClient.SqlCommand
            lantekcmd.Connection = lantek
            ' Only nests with NCategory = 1 are read. SWeight is overwritten with the total
            ' weight. For example, Quantity 2, SWeight 100 and SProfit 80 give SWeight 200,
            ' TOPKULSAC 160 and HURDA 40. SAAT prints ETime*Quantity seconds with style 114
            ' (hh:mi:ss:mmm), so ETime 90 and Quantity 2 give 00:03:00:000, and totals over 24
            ' hours wrap. ISKARTA is the total weight times the unused share of the sheet area,
            ' SXMax*SYMax over SLength*SWidth.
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
        WHERE (T1.NCategory = 1) ORDER BY T1.NstRef"
            Dim dtnest As New DataTable
            Dim nestadapter As New SqlClient.SqlDataAdapter(lantekcmd)
            nestadapter.Fill(dtnest)

            ' The comma join to PPRR_PPRR_00000100 with its WHERE condition acts as an inner join,
            ' so a part without a matching product row is dropped. BRUT divides the part weight by
            ' the usage ratio: Weight 8 and SProfit 80 give 10. PrdRefNo is returned as an empty
            ' string.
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
WHERE (T1.PrdRefDst = T2.PrdRef) AND (T1.DIS_Is2DSOp = 1) 
AND (T1.IsOutsourcing = 0) AND (T1.MState <> 0) AND (T1.MState <> 1) "
            Dim dtparca As New DataTable
            Dim parcaadapter As New SqlClient.SqlDataAdapter(lantekcmd)
            parcaadapter.Fill(dtparca)
            lantek.Close()

            GridControl2.DataSource = dtnest
            GridControl1.DataSource = dtparca
        Catch ex As Exception
            ' A failure in Open leaves the connection closed, so Close runs only when it is open.
            If lantek.State = ConnectionState.Open Then lantek.Close()
            Islemler.Msg.Hata(ex)
        End Try
    End Sub

    Private Sub btnTeklif_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnTeklif.ItemClick
        Try
            ' FrmLantekTeklif reads the ticked nests, their parts and the two names from this form.
            Dim frmnew As New FrmLantekTeklif(Me)
            frmnew.MdiParent = Islemler.MdiForm
            frmnew.Show()
        Catch ex As Exception
            Islemler.Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Refreshing reloads both grids from the database.
    ''' </summary>
    Private Sub btnYenile_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnYenile.ItemClick
        Getir()
    End Sub

    Private Sub btnKapat_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnKapat.ItemClick
        Close()
    End Sub
End Class
