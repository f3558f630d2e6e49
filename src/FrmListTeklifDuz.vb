' Designer-generated half of a DevExpress form class, holding the component container and a
' private flag.
Imports DevExpress.XtraBars.Docking
Imports System.Data.SqlClient
Imports ObredexCariForms
Imports ObredexCommon.Obredex
Imports ObredexResources
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmListTeklifDuz
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Class-level Dim is private and starts False.
    ''' </summary>
    Dim FormDialog As Boolean
End Class
