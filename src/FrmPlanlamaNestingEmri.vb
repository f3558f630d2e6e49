' Sets up a planning form for one sales order (SIPFIS header with its SIPHAR lines) and shows the
' order's nesting or recipe data. The constructor reads the order from the database and fills the
' header editors. When the order type is 3, it loads Lantek part, nesting and machine-time data
' into grids. For other types it calls ReceteBul. In both cases it then builds OprList, a list of
' distinct operation codes taken from GridView2, and the grid edit handler rebuilds that list.
' Closing the form by any route goes through a confirmation prompt.
Imports System.Data.SqlClient
Imports ObredexCommon
Imports ObredexCommon.Obredex.Editors
Partial Public Class FrmPlanlamaNestingEmri
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridControl5 As DevExpress.XtraGrid.GridControl
    Friend WithEvents txtCarUnvan As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtCarKod As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtTerminTar As DevExpress.XtraEditors.DateEdit
    Friend WithEvents txtFisTar As DevExpress.XtraEditors.DateEdit
    Friend WithEvents txtTalepNo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GridControl4 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridControl2 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BarButtonItem1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem2 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents GridControl3 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView3 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn17 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents panelContainer3 As DevExpress.XtraBars.Docking.DockPanel
    Friend WithEvents DockPanel6 As DevExpress.XtraBars.Docking.DockPanel
    Friend WithEvents DockPanel6_Container As DevExpress.XtraBars.Docking.ControlContainer
    Friend WithEvents txtRefNo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GridColumn24 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn25 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents secRecKod As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents txtSiparisNo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GridColumn26 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents panelContainer1 As DevExpress.XtraBars.Docking.DockPanel
    Friend WithEvents secOperasyon As DevExpress.XtraEditors.Repository.RepositoryItemCheckedComboBoxEdit
    Friend WithEvents GridColumn27 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents secStkKart As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents SimpleButton2 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblMesaj As DevExpress.XtraEditors.LabelControl
    Friend WithEvents secMemo As DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit

    ''' <summary>
    ''' Order reference passed to the constructor; it is the key of both the header and the line
    ''' query.
    ''' </summary>
    Private SipFisRefNo As Integer
    Private TalepNo As String
    Private FisTip As Integer
    ''' <summary>
    ''' One-column table (OPRKOD) filled by OperasyonGroup with unique operation codes; it is the
    ''' data source of GridControl3.
    ''' </summary>
    Dim OprList As New System.Data.DataTable
    Private RecDetayBekle As Boolean = False
    ''' <summary>
    ''' Shared connection for the constructor's queries; it is opened there and closed in that
    ''' method's Finally block.
    ''' </summary>
    Dim Baglan As New SqlConnection(ObredexCommon.Islemler.Command.Connection.ConnectionString)
    Dim Msg As New Messages(ObredexCommon.Islemler.ApplicationName)
    Public Sub New(ByVal _SipFisRefNo As Integer)
        ' Bu çağrı Windows Form Tasarımcısı için gereklidir.
        InitializeComponent()
        SipFisRefNo = _SipFisRefNo
        Try
            OprList.Columns.Add("OPRKOD", GetType(String))
            ' SqlConnection.Open throws if the connection is already open, so any open state is
            ' closed first.
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim sCmd As New SqlCommand
            sCmd.Connection = Baglan
            ' This query fills DtTable, whose first column supplies the secOperasyon
            ' items.
            sCmd.CommandText = "SELECT URTROTAKOD,URTROTAACIKLAMA,URTROTAKISAKOD FROM " & ObredexCommon.Islemler.SirketName & "..URTROTA WITH(NOLOCK)"
            Dim Adaptor As New SqlDataAdapter(sCmd)
            Dim DtTable As New DataTable
            Adaptor.Fill(DtTable)
            secOperasyon.Items.Clear()
            secOperasyon.DataSource = DtTable
            For i = 0 To DtTable.Rows.Count - 1
                secOperasyon.Items.Add(DtTable(i)(0).ToString.Trim)
            Next
            ' The same sCmd object is reused for every later query, and Adaptor3 wraps it. Each
            ' Adaptor3.Fill therefore runs whatever CommandText and parameters sCmd holds at that
            ' moment.
            sCmd.CommandText = "select * from SIPFIS WITH(NOLOCK),SIPHAR WITH(NOLOCK)
WHERE SIPFISREFNO=SIPHARREFNO AND SIPFISREFNO=@SipFisRefNo
ORDER BY SIPHARSIRANO"
            sCmd.Parameters.AddWithValue("@SipFisRefNo", SipFisRefNo)
            Dim Adaptor3 As New SqlDataAdapter(sCmd)
            Dim DtTable3 As New DataTable
            Adaptor3.Fill(DtTable3)
            ' Header values come from the first joined row. If the order has no lines, DtTable3(0)
            ' raises an error, which the Catch block reports through Msg.Hata.
            TalepNo = DtTable3(0)("SIPFISACIKLAMA1").ToString.Trim
            FisTip = DtTable3(0)("SIPFISTIPI")
            txtCarKod.Text = DtTable3(0)("SIPFISCARKOD").ToString.Trim
            txtCarUnvan.Text = DtTable3(0)("SIPFISCARUNVAN").ToString.Trim
            ' The date fields are converted from text with CDate, so the result follows the
            ' current culture's date parsing.
            txtFisTar.EditValue = CDate(DtTable3(0)("SIPFISTAR").ToString.Trim)
            txtTerminTar.EditValue = CDate(DtTable3(0)("SIPFISTERMINTAR").ToString.Trim)
            txtSiparisNo.Text = DtTable3(0)("SIPFISEVRAKNO1").ToString
            txtTalepNo.Text = TalepNo
            GridControl1.DataSource = DtTable3
            ' A type of 3 selects the Lantek path; any other value goes to the recipe path in the
            ' Else branch.
            If FisTip = 3 Then
                sCmd.CommandText = "select LANTEKFISID,
PrdRef as NSTHARSTKKOD,
PrdRef NSTHARSTKCINS,
'' as NSTHARSTKBRM,
DIS_MatRef NSTHARKALITE,
DIS_Thickness NSTHARKALINLIK,
'Hammadde' NSTHARSTKGRP,
WrkRef NSTHAROPERASYON,
SUM(ADET) NSTHARMIKTAR,
SUM(TOPLAMNET) NSTHARMIKTAR2,
SUM(TOPLAMBRUT) NSTHARMIKTAR3,
DIS_Length NSTHARBOY,
DIS_Width NSTHAREN,'' as NSTHARRECKOD
from " & ObredexCommon.Islemler.Lantek.LantekName & "..TSACLANTEKPARHAR," & ObredexCommon.Islemler.Lantek.LantekName & "..TSACLANTEKFIS WITH(NOLOCK) 
WHERE LANTEKFISID=LANTEKPARHARFISID AND LANTEKFISTALEPNO=@TalepNo
group by LANTEKFISID,PrdRef,DIS_MatRef,DIS_Thickness,WrkRef,DIS_Length,DIS_Width
ORDER BY PrdRef"
                ' Parameters accumulate on sCmd, so @SipFisRefNo is still attached. @TalepNo added
                ' here also stays available for the machine-time query further down.
                sCmd.Parameters.AddWithValue("@TalepNo", TalepNo)
                Dim DtTable4 As New DataTable
                Adaptor3.Fill(DtTable4)
                GridControl2.DataSource = DtTable4
                If DtTable4.Rows.Count = 0 Then
                    Msg.Mesaj("Proje Teklifi Oluşturulmamış ...", True)
                    ' Exit Sub still runs the Finally block, so the connection is closed on this
                    ' path too.
                    Me.Close()
                    Exit Sub
                End If
                'Nesting Altındaki Parçaları Getiriyor
                Dim FisId As Integer = DtTable4(0)("LANTEKFISID").ToString.Trim
                sCmd.CommandText = "SELECT LANTEKHARFISID,Kalite,LANTEKHARTALEPNO,JobRef,Kalınlık,sum(Quantity) as MIKTAR,Uzunluk,Genişlik,SUM(SWeight) as BRUT FROM " & ObredexCommon.Islemler.Lantek.LantekName & "..TSACLANTEKHAR WITH(NOLOCK)
WHERE LANTEKHARFISID=@FisId
group by Kalite,LANTEKHARTALEPNO,JobRef,Kalınlık,LANTEKHARFISID,Uzunluk,Genişlik"
                sCmd.Parameters.AddWithValue("@FisId", FisId)
                Dim DtTable5 As New DataTable
                Adaptor3.Fill(DtTable5)
                GridControl5.DataSource = DtTable5
                'NESTING ÜRETİM ZAMAN TANIMLARI
                sCmd.CommandText = "SELECT  PLNSURETEZGAH as NSTSURTEZGAH,
PLNSUREZAMAN NSTSURSURE,
PLNSUREBASLANGIC NSTSURBASLANGIC,
PLNSUREBITIS NSTSURBITIS FROM " & ObredexCommon.Islemler.Lantek.LantekName & "..TSACPLNSURE WITH(NOLOCK) 
WHERE PLNSUREREFNO IN (SELECT TOP 1 PLNTEKREFNO FROM " & ObredexCommon.Islemler.Lantek.LantekName & "..TSACPLNTEK WITH(NOLOCK) WHERE PLNTEKMUSTALNO=@TalepNo)"
                Dim DtTable6 As New DataTable
                Adaptor3.Fill(DtTable6)
                GridControl4.DataSource = DtTable6
                GridColumn25.Visible = False
            Else
                GridColumn25.Visible = True
                ' An order with more than one line disables BarButtonItem1 and shows lblMesaj.
                If DtTable3.Rows.Count > 1 Then
                    BarButtonItem1.Enabled = False
                    lblMesaj.Visible = True
                End If
                ReceteBul()
            End If
            ' OprList is bound before it is filled, so OperasyonGroup's rows appear directly in
            ' GridControl3.
            GridControl3.DataSource = OprList 'Operasyon Grid
            OperasyonGroup()
        Catch ex As Exception
            Msg.Hata(ex)
            Exit Sub
        Finally
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Rebuilds OprList from scratch. It splits each GridView2 row's NSTHAROPERASYON on "+" and
    ''' keeps the first occurrence of each code. Example: rows "KES+BUK" and "BUK+KAY" give KES,
    ''' BUK, KAY in that order.
    ''' </summary>
    Sub OperasyonGroup()
        Try
            OprList.Rows.Clear()
            For i = 0 To GridView2.DataRowCount - 1
                ' Only the whole value is trimmed, not each piece. So "KES + BUK" yields "KES "
                ' and " BUK". An empty value yields one empty code.
                Dim Values() As String = GridView2.GetRowCellValue(i, "NSTHAROPERASYON").ToString.Trim.Split("+"c)
                For Each rowstr In Values
                    Dim myLink As Integer = 0
                    ' A linear scan with case-sensitive string equality; myLink ends as 1 only
                    ' when a matching code is found.
                    For l = 0 To OprList.Rows.Count - 1
                        If OprList(l)(0).ToString = rowstr Then
                            myLink = 1
                            Exit For
                        Else
                            myLink = 0
                        End If
                    Next
                    If myLink = 0 Then
                        OprList.Rows.Add({rowstr})
                    End If
                Next
            Next
            ' Marks the rebuilt rows as unchanged, so OprList holds no pending Added states.
            OprList.AcceptChanges()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Editing a row's operation field changes the code set, so the whole list is regenerated.
    ''' Other columns are ignored.
    ''' </summary>
    Private Sub GridView2_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles GridView2.CellValueChanged
        Try
            If e.Column.FieldName = "NSTHAROPERASYON" Then
                OperasyonGroup()
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Shared handler for several grid views that writes a 1-based row number into the indicator
    ''' column.
    ''' </summary>
    Public Sub indicator(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowIndicatorCustomDrawEventArgs) Handles GridView2.CustomDrawRowIndicator, GridView1.CustomDrawRowIndicator, GridView4.CustomDrawRowIndicator, GridView5.CustomDrawRowIndicator, GridView3.CustomDrawRowIndicator
        Try
            Dim view As DevExpress.XtraGrid.Views.Grid.GridView = DirectCast(sender, DevExpress.XtraGrid.Views.Grid.GridView)
            ' Group rows and the new-item row have negative handles, so they keep their default
            ' indicator.
            If e.Info.IsRowIndicator And e.RowHandle >= 0 Then
                e.Info.DisplayText = (e.RowHandle + 1).ToString()
                Dim IsAlternate As Boolean = False
                e.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
            End If
        Catch ex As Exception
            Msg.Mesaj(ex.Message, True)
        End Try
    End Sub
    ''' <summary>
    ''' Me.Close raises FormClosing, so this button also goes through the confirmation prompt.
    ''' </summary>
    Private Sub BarButtonItem2_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem2.ItemClick
        Try
            Me.Close()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub FrmPlanlamaNestingEmri_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' Only an OK answer lets the form close; any other answer cancels the close.
            If Msg.Sor("Pencereyi Kapatmak İstediğinizden Emin Misiniz ...", True) = DialogResult.OK Then
                e.Cancel = False
            Else : e.Cancel = True
            End If
        Catch ex As Exception
        End Try
    End Sub
End Class
