' My.Resources: blank placeholders for the ribbon's button images and the forms' icon, at the
' sizes the ribbon shows them (32 large, 16 small).
Namespace My.Resources

    Friend Module Resources
        ''' <summary>
        ''' The icon is read once from the embedded resource with this exact, case-sensitive
        ''' manifest name, and the same Icon object is returned on every access.
        ''' </summary>
        Friend ReadOnly Property trafo As Icon =
            New Icon(GetType(Resources).Assembly.GetManifestResourceStream("EasyNet.trafo.ico"))
    End Module

    ''' <summary>
    ''' Each bitmap is created once and the same instance is returned on every access, so disposing
    ''' or drawing on one changes it for every other user.
    ''' </summary>
    Friend Class Resource1
        Friend Shared ReadOnly Property nail_32 As New Bitmap(32, 32)
        Friend Shared ReadOnly Property hammer_32 As New Bitmap(32, 32)
        Friend Shared ReadOnly Property Toolbox32 As New Bitmap(32, 32)
        Friend Shared ReadOnly Property monk_1_32 As New Bitmap(32, 32)
        Friend Shared ReadOnly Property Watcher As New Bitmap(32, 32)
        Friend Shared ReadOnly Property Window As New Bitmap(32, 32)
        ''' <summary>
        ''' addsed is 32 by 32, while the other add images are 16 by 16.
        ''' </summary>
        Friend Shared ReadOnly Property addsed As New Bitmap(32, 32)
        Friend Shared ReadOnly Property addred As New Bitmap(16, 16)
        Friend Shared ReadOnly Property addposte As New Bitmap(16, 16)
        Friend Shared ReadOnly Property addalu As New Bitmap(16, 16)
        Friend Shared ReadOnly Property addret As New Bitmap(16, 16)
        Friend Shared ReadOnly Property addpat As New Bitmap(16, 16)
        Friend Shared ReadOnly Property addaco As New Bitmap(16, 16)
        Friend Shared ReadOnly Property addcd As New Bitmap(16, 16)
        Friend Shared ReadOnly Property addmu As New Bitmap(16, 16)
        Friend Shared ReadOnly Property mover As New Bitmap(16, 16)
        Friend Shared ReadOnly Property rotar As New Bitmap(16, 16)
        Friend Shared ReadOnly Property borrar As New Bitmap(16, 16)
        Friend Shared ReadOnly Property wrench_16 As New Bitmap(16, 16)
        Friend Shared ReadOnly Property nail_16 As New Bitmap(16, 16)
        Friend Shared ReadOnly Property dvbt As New Bitmap(16, 16)
    End Class

End Namespace
