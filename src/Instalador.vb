Imports Microsoft.Win32

Public Class Instalador
   
  Public Shared Function GenerarClave(ByVal usuario As String) As String

    ' Obtener tamaño del nombre de usuario
    Dim tu As Byte = CType(usuario.Length, Byte)

    ' Obtener promedio de código de cada elemento del nombre de usuario
    Dim tc As Long = 0
    For x As Byte = 0 To tu - 1
      tc = tc + Asc(usuario.Substring(x, 1))
    Next
    tc = tc \ tu

    ' Calcular número secreto
    Dim Secreto As Integer = CType((tc * tu), Integer)

    ' Calcular partes de la llave
    Dim Llave As String = ""
    Dim p As String
    p = Hex(Secreto + 1230000) : Llave = Llave + p.Substring(p.Length - 6, 6)
    p = Hex(Secreto + 1225000) : Llave = Llave + "-" + p.Substring(0, 6)
    p = Hex(Secreto + 1155000) : Llave = Llave + "-" + p.Substring(p.Length - 6, 6)
    p = Hex(Secreto + 2117500) : Llave = Llave + "-" + p.Substring(0, 6)
    p = Hex(Secreto + 1100000) : Llave = Llave + "-" + p.Substring(p.Length - 6, 6)
    p = Hex(Secreto + 3015000) : Llave = Llave + "-" + p.Substring(0, 6)
    p = Hex(Secreto + 1575000) : Llave = Llave + "-" + p.Substring(p.Length - 6, 6)
    p = Hex(Secreto + 3217500) : Llave = Llave + "-" + p.Substring(0, 6)

    ' Regresar llave calculada
    Return Llave
  End Function

  Public Shared Function LeerRegistro(ByVal clave As String) As String
    If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Easynet", clave, Nothing) Is Nothing Then
      Return "Invalido"
    Else
      Return My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Easynet", clave, Nothing)
    End If
  End Function

  Public Shared Sub NuevaClave(ByVal Usuario As String, ByVal Pin As String)
    My.Computer.Registry.CurrentUser.CreateSubKey("Software\Easynet")
    My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Easynet", "Usuario", Usuario)
    My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Easynet", "Pin", Pin)
  End Sub

  Private Declare Function GetVolumeInformation Lib "kernel32" _
        Alias "GetVolumeInformationA" (ByVal lpRootPathName As String, _
        ByVal lpVolumeNameBuffer As String, ByVal nVolumeNameSize As Integer, _
        ByRef lpVolumeSerialNumber As Integer, ByRef lpMaximumComponentLength As Integer, _
        ByRef lpFileSystemFlags As Integer, ByVal lpFileSystemNameBuffer As String, _
        ByVal nFileSystemNameSize As Integer) As Integer

  Public Shared Function HDserial() As String

    ' Returns the serial number of Drive "C:\".

    ' Parameters used in call to GetVolumeInformation.
    Dim DriveName As String = "C:\"
    Dim VolumeNameBuffer As String = Space(1024)
    Dim VolumeSerialNumber As Integer
    Dim MaximumComponentLength As Integer
    Dim FileSystemFlags As Integer
    Dim FileSystemNameBuffer As String = Space(1024)
    ' Return value from call to GetVolumeInformation.
    Dim RetVal As Integer

    RetVal = GetVolumeInformation(DriveName, VolumeNameBuffer, Len(VolumeNameBuffer), _
      VolumeSerialNumber, MaximumComponentLength, FileSystemFlags, _
      FileSystemNameBuffer, Len(FileSystemNameBuffer))
    If RetVal = 0& Then
      ' An error occurred getting the volume information.
      MsgBox("Error getting volume information.", MsgBoxStyle.OkOnly, "Error Getting Information")
      HDserial = ""
    End If

    HDserial = VolumeSerialNumber.ToString
    Return HDserial

  End Function

  Public Shared Function Conexion(ByVal usuario As String, ByVal hdserial As String) As Boolean
    Return True
  End Function


End Class
