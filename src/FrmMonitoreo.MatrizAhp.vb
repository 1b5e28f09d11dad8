Partial Public Class FrmMonitoreo
    Inherits System.Windows.Forms.Form

    Friend WithEvents Partida7 As Windows.Forms.Label
    Friend WithEvents TrkbarAHP As Windows.Forms.TrackBar
    Friend WithEvents Label473 As Windows.Forms.Label
    Friend WithEvents Label474 As Windows.Forms.Label
    Friend WithEvents Label475 As Windows.Forms.Label
    Friend WithEvents Label476 As Windows.Forms.Label
    Friend WithEvents ErrorProvider1 As Windows.Forms.ErrorProvider

    ''' <summary>
    ''' Shared handler for the 21 cells above the diagonal of the 7-criterion matrix. The two digits
    ''' in each cell name are the row and column criteria, matching Partida1 to Partida7 and the
    ''' codes "A" to "G". A click anywhere else in the form matches no branch and only clears the
    ''' slider's error mark.
    ''' </summary>
    Private Sub ClickOnMatrixAHP(sender As Object, e As EventArgs) Handles Lbl12.Click, Lbl34.Click, Lbl24.Click, Lbl14.Click, Lbl23.Click, Lbl13.Click, Lbl56.Click, Lbl46.Click, Lbl36.Click, Lbl26.Click, Lbl16.Click, Lbl45.Click, Lbl35.Click, Lbl25.Click, Lbl15.Click, Lbl67.Click, Lbl57.Click, Lbl47.Click, Lbl37.Click, Lbl27.Click, Lbl17.Click
        If sender Is Lbl12 Then
            ' A blue cell maps to the upper half of the slider and any other colour to the lower
            ' half, so both halves meet at 99 for a value of 1. For example, blue "3" gives 101,
            ' black "3" gives 97, and blue or black "1" gives 99. IIf evaluates both branches, so
            ' CInt always runs. Non-numeric cell text throws an InvalidCastException, and a result
            ' outside the slider's Minimum and Maximum makes TrackBar throw
            ' ArgumentOutOfRangeException. Color equality also compares how the colour was
            ' created, so a blue set from raw ARGB values would not match Color.Blue.
            TrkbarAHP.Value = IIf(Lbl12.ForeColor = Color.Blue, CInt(Lbl12.Text) + 98, 100 - CInt(Lbl12.Text))
            ' LblAAHP always receives the column criterion, which is the higher-numbered one.
            ' LblBAHP receives the row criterion. Every branch keeps that order, so code reading
            ' the slider and these two labels can rely on it.
            LblAAHP.Text = Partida2.Text
            ' The letter code, rather than the displayed text, identifies the criterion. Text and
            ' Tag must stay paired (Partida2 with "B", and so on), or the preference will be
            ' attributed to the wrong criterion.
            LblAAHP.Tag = "B"
            LblBAHP.Text = Partida1.Text
            LblBAHP.Tag = "A"
        ElseIf sender Is Lbl13 Then
            TrkbarAHP.Value = IIf(Lbl13.ForeColor = Color.Blue, CInt(Lbl13.Text) + 98, 100 - CInt(Lbl13.Text))
            LblAAHP.Text = Partida3.Text
            LblAAHP.Tag = "C"
            LblBAHP.Text = Partida1.Text
            LblBAHP.Tag = "A"
        ElseIf sender Is Lbl14 Then
            TrkbarAHP.Value = IIf(Lbl14.ForeColor = Color.Blue, CInt(Lbl14.Text) + 98, 100 - CInt(Lbl14.Text))
            LblAAHP.Text = Partida4.Text
            LblAAHP.Tag = "D"
            LblBAHP.Text = Partida1.Text
            LblBAHP.Tag = "A"
        ElseIf sender Is Lbl15 Then
            TrkbarAHP.Value = IIf(Lbl15.ForeColor = Color.Blue, CInt(Lbl15.Text) + 98, 100 - CInt(Lbl15.Text))
            LblAAHP.Text = Partida5.Text
            LblAAHP.Tag = "E"
            LblBAHP.Text = Partida1.Text
            LblBAHP.Tag = "A"
        ElseIf sender Is Lbl16 Then
            TrkbarAHP.Value = IIf(Lbl16.ForeColor = Color.Blue, CInt(Lbl16.Text) + 98, 100 - CInt(Lbl16.Text))
            LblAAHP.Text = Partida6.Text
            LblAAHP.Tag = "F"
            LblBAHP.Text = Partida1.Text
            LblBAHP.Tag = "A"
        ElseIf sender Is Lbl17 Then
            TrkbarAHP.Value = IIf(Lbl17.ForeColor = Color.Blue, CInt(Lbl17.Text) + 98, 100 - CInt(Lbl17.Text))
            LblAAHP.Text = Partida7.Text
            LblAAHP.Tag = "G"
            LblBAHP.Text = Partida1.Text
            LblBAHP.Tag = "A"
        ElseIf sender Is Lbl23 Then
            TrkbarAHP.Value = IIf(Lbl23.ForeColor = Color.Blue, CInt(Lbl23.Text) + 98, 100 - CInt(Lbl23.Text))
            LblAAHP.Text = Partida3.Text
            LblAAHP.Tag = "C"
            LblBAHP.Text = Partida2.Text
            LblBAHP.Tag = "B"
        ElseIf sender Is Lbl24 Then
            TrkbarAHP.Value = IIf(Lbl24.ForeColor = Color.Blue, CInt(Lbl24.Text) + 98, 100 - CInt(Lbl24.Text))
            LblAAHP.Text = Partida4.Text
            LblAAHP.Tag = "D"
            LblBAHP.Text = Partida2.Text
            LblBAHP.Tag = "B"
        ElseIf sender Is Lbl25 Then
            TrkbarAHP.Value = IIf(Lbl25.ForeColor = Color.Blue, CInt(Lbl25.Text) + 98, 100 - CInt(Lbl25.Text))
            LblAAHP.Text = Partida5.Text
            LblAAHP.Tag = "E" 'Nombre del criterio en la matriz
            LblBAHP.Text = Partida2.Text
            LblBAHP.Tag = "B" 'Nombre del criterio en la matriz
        ElseIf sender Is Lbl26 Then
            TrkbarAHP.Value = IIf(Lbl26.ForeColor = Color.Blue, CInt(Lbl26.Text) + 98, 100 - CInt(Lbl26.Text))
            LblAAHP.Text = Partida6.Text
            LblAAHP.Tag = "F" 'Nombre del criterio en la matriz
            LblBAHP.Text = Partida2.Text
            LblBAHP.Tag = "B" 'Nombre del criterio en la matriz 
        ElseIf sender Is Lbl27 Then
            TrkbarAHP.Value = IIf(Lbl27.ForeColor = Color.Blue, CInt(Lbl27.Text) + 98, 100 - CInt(Lbl27.Text))
            LblAAHP.Text = Partida7.Text
            LblAAHP.Tag = "G" 'Nombre del criterio en la matriz
            LblBAHP.Text = Partida2.Text
            LblBAHP.Tag = "B" 'Nombre del criterio en la matriz
        ElseIf sender Is Lbl34 Then
            TrkbarAHP.Value = IIf(Lbl34.ForeColor = Color.Blue, CInt(Lbl34.Text) + 98, 100 - CInt(Lbl34.Text))
            LblAAHP.Text = Partida4.Text
            LblAAHP.Tag = "D" 'Nombre del criterio en la matriz
            LblBAHP.Text = Partida3.Text
            LblBAHP.Tag = "C" 'Nombre del criterio en la matriz
        ElseIf sender Is Lbl35 Then
            TrkbarAHP.Value = IIf(Lbl35.ForeColor = Color.Blue, CInt(Lbl35.Text) + 98, 100 - CInt(Lbl35.Text))
            LblAAHP.Text = Partida5.Text
            LblAAHP.Tag = "E" 'Nombre del criterio en la matriz
            LblBAHP.Text = Partida3.Text
            LblBAHP.Tag = "C" 'Nombre del criterio en la matriz
        ElseIf sender Is Lbl36 Then
            TrkbarAHP.Value = IIf(Lbl36.ForeColor = Color.Blue, CInt(Lbl36.Text) + 98, 100 - CInt(Lbl36.Text))
            LblAAHP.Text = Partida6.Text
            LblAAHP.Tag = "F" 'Nombre del criterio en la matriz
            LblBAHP.Text = Partida3.Text
            LblBAHP.Tag = "C" 'Nombre del criterio en la matriz
        ElseIf sender Is Lbl37 Then
            TrkbarAHP.Value = IIf(Lbl37.ForeColor = Color.Blue, CInt(Lbl37.Text) + 98, 100 - CInt(Lbl37.Text))
            LblAAHP.Text = Partida7.Text
            LblAAHP.Tag = "G" 'Nombre del criterio en la matriz
            LblBAHP.Text = Partida3.Text
            LblBAHP.Tag = "C" 'Nombre del criterio en la matriz
        ElseIf sender Is Lbl45 Then
            TrkbarAHP.Value = IIf(Lbl45.ForeColor = Color.Blue, CInt(Lbl45.Text) + 98, 100 - CInt(Lbl45.Text))
            LblAAHP.Text = Partida5.Text
            LblAAHP.Tag = "E" 'Nombre del criterio en la matriz
            LblBAHP.Text = Partida4.Text
            LblBAHP.Tag = "D" 'Nombre del criterio en la matriz
        ElseIf sender Is Lbl46 Then
            TrkbarAHP.Value = IIf(Lbl46.ForeColor = Color.Blue, CInt(Lbl46.Text) + 98, 100 - CInt(Lbl46.Text))
            LblAAHP.Text = Partida6.Text
            LblAAHP.Tag = "F" 'Nombre del criterio en la matriz
            LblBAHP.Text = Partida4.Text
            LblBAHP.Tag = "D" 'Nombre del criterio en la matriz
        ElseIf sender Is Lbl47 Then
            TrkbarAHP.Value = IIf(Lbl47.ForeColor = Color.Blue, CInt(Lbl47.Text) + 98, 100 - CInt(Lbl47.Text))
            LblAAHP.Text = Partida7.Text
            LblAAHP.Tag = "G" 'Nombre del criterio en la matriz
            LblBAHP.Text = Partida4.Text
            LblBAHP.Tag = "D" 'Nombre del criterio en la matriz
        ElseIf sender Is Lbl56 Then
            TrkbarAHP.Value = IIf(Lbl56.ForeColor = Color.Blue, CInt(Lbl56.Text) + 98, 100 - CInt(Lbl56.Text))
            LblAAHP.Text = Partida6.Text
            LblAAHP.Tag = "F" 'Nombre del criterio en la matriz
            LblBAHP.Text = Partida5.Text
            LblBAHP.Tag = "E" 'Nombre del criterio en la matriz
        ElseIf sender Is Lbl57 Then
            TrkbarAHP.Value = IIf(Lbl57.ForeColor = Color.Blue, CInt(Lbl57.Text) + 98, 100 - CInt(Lbl57.Text))
            LblAAHP.Text = Partida7.Text
            LblAAHP.Tag = "G" 'Nombre del criterio en la matriz
            LblBAHP.Text = Partida5.Text
            LblBAHP.Tag = "E" 'Nombre del criterio en la matriz
        ElseIf sender Is Lbl67 Then
            TrkbarAHP.Value = IIf(Lbl67.ForeColor = Color.Blue, CInt(Lbl67.Text) + 98, 100 - CInt(Lbl67.Text))
            LblAAHP.Text = Partida7.Text
            LblAAHP.Tag = "G" 'Nombre del criterio en la matriz
            LblBAHP.Text = Partida6.Text
            LblBAHP.Tag = "F" 'Nombre del criterio en la matriz
        End If
        ' The error mark is removed after the slider has been set to the stored preference. Any
        ' earlier validation error refers to a pair that is no longer shown.
        QuitarErrorProvider(TrkbarAHP)
    End Sub


End Class
