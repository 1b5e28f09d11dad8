' Lets the user place a block reference interactively: Run starts a drag, during which AutoCAD
' calls Sampler to read the cursor point and, when it reports a new point, Update to move the
' block there.
Imports Autodesk.AutoCAD.EditorInput
Imports Autodesk.AutoCAD.DatabaseServices
Imports Autodesk.AutoCAD.Geometry

Public Class BlockJig
    Inherits EntityJig

    ''' <summary>
    ''' Last sampled point; it starts at the origin, so a first sample exactly at the origin reports
    ''' no change.
    ''' </summary>
    Private _position As Point3d = Point3d.Origin
    Private ReadOnly ed As Editor = Autodesk.AutoCAD.ApplicationServices.Core.Application.DocumentManager.MdiActiveDocument.Editor

    Public Sub New(ByVal db As Database, ByVal blkRef As BlockReference)
        MyBase.New(blkRef)
    End Sub

    Protected Overrides Function Sampler(ByVal prompts As JigPrompts) As SamplerStatus
        Dim jigOpts As New JigPromptPointOptions(vbLf & "Precise el punto de inserción:")
        jigOpts.UserInputControls = UserInputControls.Accept3dCoordinates Or UserInputControls.NoNegativeResponseAccepted Or UserInputControls.NoZeroResponseAccepted
        Dim res As PromptPointResult = prompts.AcquirePoint(jigOpts)
        ' Any status other than OK ends the drag as cancelled.
        If res.Status <> PromptStatus.OK Then
            Return SamplerStatus.Cancel
        End If

        ' Returning NoChange for an unchanged point skips Update and the redraw.
        If _position = res.Value Then
            Return SamplerStatus.NoChange
        End If

        _position = res.Value
        Return SamplerStatus.OK

    End Function

    Protected Overrides Function Update() As Boolean
        DirectCast(Entity, BlockReference).Position = _position
        Return True
    End Function

    Public Function Run() As Boolean
        Dim res As PromptResult = ed.Drag(Me)
        ' True only when the user accepted a point.
        Return res.Status = PromptStatus.OK
    End Function

End Class
