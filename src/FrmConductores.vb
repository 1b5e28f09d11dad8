Public Class FrmConductores

    Private Sub FrmConductores_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        For x As Integer = 0 To MxCablesBT.Length / 4 - 1
            CboConductores.Items.Add(MxCablesBT(1, x))
        Next
    End Sub

    Private Sub BtnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCancel.Click
        Me.Close()
    End Sub

    Private Sub CboConductores_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CboConductores.TextChanged
        If CboConductores.SelectedIndex < 0 Then Exit Sub
        HandleBlock = CboConductores.Text + " " + CboConductores.SelectedIndex.ToString
        Me.Close()
    End Sub


End Class
