''' <summary>
''' Module-wide shared state: a block handle string and two-dimensional string tables left
''' unallocated until assigned elsewhere.
''' </summary>
Module VariablesMod


    'variables
    Public HandleBlock As String
    Public MxArmadosBT(,) As String 'Planilla 1
    Public MxArmadosMT(,) As String 'Planilla 1
    Public MxCablesBT(,) As String ' Planilla 1
    Public MxCablesMT(,) As String 'Planilla 1
    Public MxCimentacion(,) As String 'Planilla 1
    Public MxSubestaciones(,) As String

End Module
