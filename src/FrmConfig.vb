' Edits the stored PathBD setting: loading shows the saved value, the browse button picks a file
' starting in the current file's folder, accepting saves the path and closes, and cancelling
' closes without saving.
Imports System.IO
Imports Autodesk.AutoCAD.ApplicationServices.Core

Public Class FrmConfig
    Private Sub FrmConfig_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        TxtPathBD.Text = LeerValorPorClave("PathBD")
        TxtPathBD.Select()
    End Sub

    Private Sub CmdBuscar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdBuscar.Click
        ' The start folder changes only when the box names an existing file.
        If File.Exists(TxtPathBD.Text) Then OpenFileDialog1.InitialDirectory = Path.GetDirectoryName(TxtPathBD.Text)
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            TxtPathBD.Text = OpenFileDialog1.FileName
        End If
    End Sub

    ' The path is stored only when the file exists and its tables have loaded.
    Private Sub CmdAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdAceptar.Click
        If Not File.Exists(TxtPathBD.Text) Then
            Application.ShowAlertDialog("El archivo " & TxtPathBD.Text & " no existe.")
            Exit Sub
        End If
        Try
            ' Loading the tables is the validity check; on any exception the method returns before
            ' the setting is written, so the old path is kept.
            ADO.Retrieve_Records(TxtPathBD.Text)
        Catch ex As Exception
            Application.ShowAlertDialog("No se pudo leer el archivo de tablas" & vbCrLf & ex.Message)
            Exit Sub
        End Try
        Funciones.ActualizarValorPorClave("PathBD", TxtPathBD.Text)
        Me.Close()
    End Sub

    Private Sub CmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdCancel.Click
        Me.Close()
    End Sub
End Class
