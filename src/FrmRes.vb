' On load, fills the form's text boxes from space-separated count strings, reading the first field
' of each.
Imports System.Windows.Forms
Public Class FrmRes
    Private Sub FrmRes_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The result needs at least eight space-separated fields, since indexes 0 to 7 are read.
        Dim Z As String() = Split(CountPosteArmados(), " ")
        TxtPostes.Text = Z(0)
        TxtE1.Text = Z(1)
        TxtE2.Text = Z(2)
        TxtE3.Text = Z(3)
        TxtE4.Text = Z(4)
        TxtE5.Text = Z(5)
        TxtE6.Text = Z(6)
        TxtE7.Text = Z(7)
        ' From here on, only the first field of each split is shown.
        Dim K As String() = Split(CountConductor(), " ")
        TxtLvano.Text = K(0)
        Dim P As String() = Split(CountPat(), " ")
        TxtPat.Text = P(0)
        Dim S As String() = Split(CountRet(), " ")
        TxtRet.Text = S(0)
        Dim J As String() = Split(CountLu(), " ")
        TxtLu.Text = J(0)
        Dim AC As String() = Split(CountAcm(), " ")
        TxtAcm.Text = AC(0)
    End Sub
End Class
