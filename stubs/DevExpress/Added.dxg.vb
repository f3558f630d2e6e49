' Stand-in for the DevExpress WinForms controls: an addition by the grid helper (dxg) to GroupControl so that
' its header-button strip is docked before the content (a grid docked Fill then keeps its column headers visible).
Namespace DevExpress.XtraEditors
    Partial Public Class GroupControl
        Protected Overrides Sub OnControlAdded(e As ControlEventArgs)
            MyBase.OnControlAdded(e)
            If e.Control IsNot _header Then _header.SendToBack()
        End Sub
    End Class
End Namespace
