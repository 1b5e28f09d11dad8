' Connects clickable cell labels and a trackbar for each of several pairwise comparison grids on
' the form, covering two, three or four items. Clicking a cell label loads its stored intensity
' into the group's trackbar and sets the two caption labels to the pair being compared. Scrolling
' then writes the new intensity back into the cell that matches the caption tags, rebuilds a
' reciprocal matrix from every cell in the group, and shows the vector returned by CallHeightAHP
' as percentages. The cell labels hold all of this shared state: Text is the intensity and
' ForeColor (blue or red) is its direction.
Imports EasyNet.Consultas
Imports EasyNet.Entidades
Imports EasyNet.Funciones

Partial Public Class FrmMonitoreo
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Scroll handler for the three-item grid whose cells are Label122 (A–B), Label116 (A–C) and
    ''' Label115 (B–C).
    ''' </summary>
    Private Sub Trkbar_ScrollAhpCoD(sender As Object, e As EventArgs) Handles TrackBarAhpCoD.Scroll

        ValidarTrackbar(TrackBarAhpCoD, LblAAhpCoD)

        Dim intDistanciaBarra As Integer
        Dim colorLbl As Color
        ' Values above 98 count upward in blue and the rest count downward in red, so 101 gives 3
        ' blue and 97 gives 3 red; the click handlers apply the inverse of this mapping.
        If TrackBarAhpCoD.Value > 98 Then
            intDistanciaBarra = TrackBarAhpCoD.Value - 98
            colorLbl = Color.Blue
        Else
            intDistanciaBarra = 100 - TrackBarAhpCoD.Value
            colorLbl = Color.Red
        End If


        ' The tags are joined with the row item first, for example "A" & "C" gives "AC", and this
        ' key picks the cell to update; an unrecognised key updates no cell, but the matrix below
        ' is still rebuilt.
        Select Case LblBAhpCoD.Tag & LblAAhpCoD.Tag
            Case "AB"
                Label122.Text = intDistanciaBarra
                Label122.ForeColor = colorLbl
            Case "AC"
                Label116.Text = intDistanciaBarra
                Label116.ForeColor = colorLbl
            Case "BC"
                Label115.Text = intDistanciaBarra
                Label115.ForeColor = colorLbl

        End Select


        ' Blue puts the cell value above the diagonal and its reciprocal below it; red does the
        ' reverse. For example, Label122 = 3 in blue gives mA(0,1) = 3 and mA(1,0) = 1/3, and in
        ' red it gives 1/3 and 3.
        Dim mA = New Double(2, 2) {}
        mA(0, 0) = 1
        mA(0, 1) = IIf(Label122.ForeColor = Color.Blue, CDbl(Label122.Text), 1 / CDbl(Label122.Text))
        mA(0, 2) = IIf(Label116.ForeColor = Color.Blue, CDbl(Label116.Text), 1 / CDbl(Label116.Text))
        mA(1, 0) = IIf(Label122.ForeColor = Color.Blue, 1 / CDbl(Label122.Text), CDbl(Label122.Text))
        mA(1, 1) = 1
        mA(1, 2) = IIf(Label115.ForeColor = Color.Blue, CDbl(Label115.Text), 1 / CDbl(Label115.Text))
        mA(2, 0) = IIf(Label116.ForeColor = Color.Blue, 1 / CDbl(Label116.Text), CDbl(Label116.Text))
        mA(2, 1) = IIf(Label115.ForeColor = Color.Blue, 1 / CDbl(Label115.Text), CDbl(Label115.Text))
        mA(2, 2) = 1

        ' Element i of the returned vector lines up with row i of the matrix, meaning item A, B, C
        ' in that order.
        Dim EigenVectorCoD = CallHeightAHP(mA)

        ' Each component is multiplied by 100 so that it shows as a percentage in the result
        ' labels.
        Label36.Text = Format(EigenVectorCoD(0) * 100, "#.##00")
        Label39.Text = Format(EigenVectorCoD(1) * 100, "#.##00")
        Label40.Text = Format(EigenVectorCoD(2) * 100, "#.##00")
    End Sub
    ''' <summary>
    ''' Two-item group: Label201 is its only cell, so it always maps to the A–B pair.
    ''' </summary>
    Private Sub ClickOnMatrixAhpL(sender As Object, e As EventArgs) Handles Label201.Click
        If sender Is Label201 Then
            ' Inverts the scroll mapping: blue 3 gives 101 and red 3 gives 97, which puts the
            ' trackbar back where that cell was last set.
            TrackBarAhpL.Value = IIf(Label201.ForeColor = Color.Blue, CInt(Label201.Text) + 98, 100 - CInt(Label201.Text))
            LblAAhpL.Text = Partida2.Text
            ' The tags, not the caption texts, drive the cell lookup in the scroll handler;
            ' Partida texts only name the items.
            LblAAhpL.Tag = "B"
            LblBAhpL.Text = Partida1.Text
            LblBAhpL.Tag = "A"
        End If
        QuitarErrorProvider(TrackBarAhpL)
    End Sub
    ''' <summary>
    ''' Scroll handler for the two-item grid; it uses the same value-to-intensity mapping as the
    ''' three-item handler.
    ''' </summary>
    Private Sub Trkbar_ScrollAhpL(sender As Object, e As EventArgs) Handles TrackBarAhpL.Scroll

        ValidarTrackbar(TrackBarAhpL, LblAAhpL)

        Dim intDistanciaBarra As Integer
        Dim colorLbl As Color
        If TrackBarAhpL.Value > 98 Then
            intDistanciaBarra = TrackBarAhpL.Value - 98
            colorLbl = Color.Blue
        Else
            intDistanciaBarra = 100 - TrackBarAhpL.Value
            colorLbl = Color.Red
        End If


        Select Case LblBAhpL.Tag & LblAAhpL.Tag
            Case "AB"
                Label201.Text = intDistanciaBarra.ToString
                Label201.ForeColor = colorLbl
        End Select


        ' A 2×2 reciprocal matrix holds only one free entry, taken from Label201; the opposite
        ' corner is its reciprocal.
        Dim MatrixA = New Double(1, 1) {}
        MatrixA(0, 0) = 1
        MatrixA(0, 1) = IIf(Label201.ForeColor = Color.Blue, CDbl(Label201.Text), 1 / CDbl(Label201.Text))
        MatrixA(1, 0) = IIf(Label201.ForeColor = Color.Blue, 1 / CDbl(Label201.Text), CDbl(Label201.Text))
        MatrixA(1, 1) = 1

        Dim EigenvectorL = CallHeightAHP(MatrixA)
        Label141.Text = Format(EigenvectorL(0) * 100, "#.##00")
        Label142.Text = Format(EigenvectorL(1) * 100, "#.##00")

    End Sub

    ''' <summary>
    ''' Four-item group: the six labels cover every unordered pair among A–D, and each branch loads
    ''' one pair into the trackbar and captions.
    ''' </summary>
    Private Sub ClickOnMatrixAhpP(sender As Object, e As EventArgs) Handles Label266.Click, Label267.Click, Label268.Click, Label273.Click, Label274.Click, Label280.Click

        ' Mapping used both here and in the scroll handler: Label280 = A–B, Label274 = A–C,
        ' Label268 = A–D, Label273 = B–C, Label267 = B–D, Label266 = C–D.
        If sender Is Label280 Then
            TrackBarAhpP.Value = IIf(Label280.ForeColor = Color.Blue, CInt(Label280.Text) + 98, 100 - CInt(Label280.Text))
            LblAAhpP.Text = Partida2.Text
            LblAAhpP.Tag = "B"
            LblBAhpP.Text = Partida1.Text
            LblBAhpP.Tag = "A"

        ElseIf sender Is Label274 Then
            TrackBarAhpP.Value = IIf(Label274.ForeColor = Color.Blue, CInt(Label274.Text) + 98, 100 - CInt(Label274.Text))
            LblAAhpP.Text = Partida3.Text
            LblAAhpP.Tag = "C"
            LblBAhpP.Text = Partida1.Text
            LblBAhpP.Tag = "A"

        ElseIf sender Is Label268 Then
            TrackBarAhpP.Value = IIf(Label268.ForeColor = Color.Blue, CInt(Label268.Text) + 98, 100 - CInt(Label268.Text))
            LblAAhpP.Text = Partida4.Text
            LblAAhpP.Tag = "D"
            LblBAhpP.Text = Partida1.Text
            LblBAhpP.Tag = "A"

        ElseIf sender Is Label273 Then
            TrackBarAhpP.Value = IIf(Label273.ForeColor = Color.Blue, CInt(Label273.Text) + 98, 100 - CInt(Label273.Text))
            LblAAhpP.Text = Partida3.Text
            LblAAhpP.Tag = "C"
            LblBAhpP.Text = Partida2.Text
            LblBAhpP.Tag = "B"

        ElseIf sender Is Label267 Then
            TrackBarAhpP.Value = IIf(Label267.ForeColor = Color.Blue, CInt(Label267.Text) + 98, 100 - CInt(Label267.Text))
            LblAAhpP.Text = Partida4.Text
            LblAAhpP.Tag = "D"
            LblBAhpP.Text = Partida2.Text
            LblBAhpP.Tag = "B"

        ElseIf sender Is Label266 Then
            TrackBarAhpP.Value = IIf(Label266.ForeColor = Color.Blue, CInt(Label266.Text) + 98, 100 - CInt(Label266.Text))
            LblAAhpP.Text = Partida4.Text
            LblAAhpP.Tag = "D"
            LblBAhpP.Text = Partida3.Text
            LblBAhpP.Tag = "C"

        End If
        ' Runs after any branch, including a sender that matches none, so the trackbar's error
        ' state is cleared on every click.
        QuitarErrorProvider(TrackBarAhpP)

    End Sub
    ''' <summary>
    ''' Scroll handler for the four-item grid; the tag key can be any of six pairs.
    ''' </summary>
    Private Sub Trkbar_ScrollAhpP(sender As Object, e As EventArgs) Handles TrackBarAhpP.Scroll

        ValidarTrackbar(TrackBarAhpP, LblAAhpP)

        Dim intDistanciaBarra As Integer
        Dim colorLbl As Color
        If TrackBarAhpP.Value > 98 Then
            intDistanciaBarra = TrackBarAhpP.Value - 98
            colorLbl = Color.Blue
        Else
            intDistanciaBarra = 100 - TrackBarAhpP.Value
            colorLbl = Color.Red
        End If


        ' Each case writes only its own cell; the other five keep their previous values and still
        ' feed the matrix below.
        Select Case LblBAhpP.Tag & LblAAhpP.Tag
            Case "AB"
                Label280.Text = intDistanciaBarra
                Label280.ForeColor = colorLbl
            Case "AC"
                Label274.Text = intDistanciaBarra
                Label274.ForeColor = colorLbl
            Case "AD"
                Label268.Text = intDistanciaBarra
                Label268.ForeColor = colorLbl
            Case "BC"
                Label273.Text = intDistanciaBarra
                Label273.ForeColor = colorLbl
            Case "BD"
                Label267.Text = intDistanciaBarra
                Label267.ForeColor = colorLbl
            Case "CD"
                Label266.Text = intDistanciaBarra
                Label266.ForeColor = colorLbl
        End Select


        ' Row and column indexes 0–3 stand for items A–D, so entry (i, j) comes from the cell for
        ' that pair, taken directly when blue and inverted when red, with (j, i) as its
        ' reciprocal.
        Dim MatrixA = New Double(3, 3) {}
        MatrixA(0, 0) = 1
        MatrixA(0, 1) = IIf(Label280.ForeColor = Color.Blue, CDbl(Label280.Text), 1 / CDbl(Label280.Text))
        MatrixA(0, 2) = IIf(Label274.ForeColor = Color.Blue, CDbl(Label274.Text), 1 / CDbl(Label274.Text))
        MatrixA(0, 3) = IIf(Label268.ForeColor = Color.Blue, CDbl(Label268.Text), 1 / CDbl(Label268.Text))
        MatrixA(1, 0) = IIf(Label280.ForeColor = Color.Blue, 1 / CDbl(Label280.Text), CDbl(Label280.Text))
        MatrixA(1, 1) = 1
        MatrixA(1, 2) = IIf(Label273.ForeColor = Color.Blue, CDbl(Label273.Text), 1 / CDbl(Label273.Text))
        MatrixA(1, 3) = IIf(Label267.ForeColor = Color.Blue, CDbl(Label267.Text), 1 / CDbl(Label267.Text))
        MatrixA(2, 0) = IIf(Label274.ForeColor = Color.Blue, 1 / CDbl(Label274.Text), CDbl(Label274.Text))
        MatrixA(2, 1) = IIf(Label273.ForeColor = Color.Blue, 1 / CDbl(Label273.Text), CDbl(Label273.Text))
        MatrixA(2, 2) = 1
        MatrixA(2, 3) = IIf(Label266.ForeColor = Color.Blue, CDbl(Label266.Text), 1 / CDbl(Label266.Text))
        MatrixA(3, 0) = IIf(Label268.ForeColor = Color.Blue, 1 / CDbl(Label268.Text), CDbl(Label268.Text))
        MatrixA(3, 1) = IIf(Label267.ForeColor = Color.Blue, 1 / CDbl(Label267.Text), CDbl(Label267.Text))
        MatrixA(3, 2) = IIf(Label266.ForeColor = Color.Blue, 1 / CDbl(Label266.Text), CDbl(Label266.Text))
        MatrixA(3, 3) = 1

        ' The four components are shown in the order A, B, C, D.
        Dim EigenvectorP = CallHeightAHP(MatrixA)

        Label295.Text = Format(EigenvectorP(0) * 100, "#.##00")
        Label296.Text = Format(EigenvectorP(1) * 100, "#.##00")
        Label297.Text = Format(EigenvectorP(2) * 100, "#.##00")
        Label299.Text = Format(EigenvectorP(3) * 100, "#.##00")

    End Sub

    ''' <summary>
    ''' Three-item group with Label359 = A–B, Label353 = A–C and Label352 = B–C; the scroll handler
    ''' below uses the same mapping.
    ''' </summary>
    Private Sub ClickOnMatrixAhpPa(sender As Object, e As EventArgs) Handles Label352.Click, Label353.Click, Label359.Click
        If sender Is Label359 Then
            TrackBarAhpPa.Value = IIf(Label359.ForeColor = Color.Blue, CInt(Label359.Text) + 98, 100 - CInt(Label359.Text))
            LblAAhpPa.Text = Partida2.Text
            LblAAhpPa.Tag = "B"
            LblBAhpPa.Text = Partida1.Text
            LblBAhpPa.Tag = "A"
        ElseIf sender Is Label353 Then
            TrackBarAhpPa.Value = IIf(Label353.ForeColor = Color.Blue, CInt(Label353.Text) + 98, 100 - CInt(Label353.Text))
            LblAAhpPa.Text = Partida3.Text
            LblAAhpPa.Tag = "C"
            LblBAhpPa.Text = Partida1.Text
            LblBAhpPa.Tag = "A"
        ElseIf sender Is Label352 Then
            TrackBarAhpPa.Value = IIf(Label352.ForeColor = Color.Blue, CInt(Label352.Text) + 98, 100 - CInt(Label352.Text))
            LblAAhpPa.Text = Partida3.Text
            LblAAhpPa.Tag = "C"
            LblBAhpPa.Text = Partida2.Text
            LblBAhpPa.Tag = "B"
        End If
        QuitarErrorProvider(TrackBarAhpPa)
    End Sub
    ''' <summary>
    ''' Scroll handler for this three-item grid, following the same steps as the other three-item
    ''' handler with its own labels.
    ''' </summary>
    Private Sub Trkbar_ScrollAhpPa(sender As Object, e As EventArgs) Handles TrackBarAhpPa.Scroll

        ValidarTrackbar(TrackBarAhpPa, LblAAhpPa)

        Dim intDistanciaBarra As Integer
        Dim colorLbl As Color
        If TrackBarAhpPa.Value > 98 Then
            intDistanciaBarra = TrackBarAhpPa.Value - 98
            colorLbl = Color.Blue
        Else
            intDistanciaBarra = 100 - TrackBarAhpPa.Value
            colorLbl = Color.Red
        End If


        Select Case LblBAhpPa.Tag & LblAAhpPa.Tag
            Case "AB"
                Label359.Text = intDistanciaBarra
                Label359.ForeColor = colorLbl
            Case "AC"
                Label353.Text = intDistanciaBarra
                Label353.ForeColor = colorLbl
            Case "BC"
                Label352.Text = intDistanciaBarra
                Label352.ForeColor = colorLbl
        End Select


        ' Matrix layout matches the three-item grid above: row 0 is A, row 1 is B and row 2 is C.
        Dim MatrixA = New Double(2, 2) {}
        MatrixA(0, 0) = 1
        MatrixA(0, 1) = IIf(Label359.ForeColor = Color.Blue, CDbl(Label359.Text), 1 / CDbl(Label359.Text))
        MatrixA(0, 2) = IIf(Label353.ForeColor = Color.Blue, CDbl(Label353.Text), 1 / CDbl(Label353.Text))
        MatrixA(1, 0) = IIf(Label359.ForeColor = Color.Blue, 1 / CDbl(Label359.Text), CDbl(Label359.Text))
        MatrixA(1, 1) = 1
        MatrixA(1, 2) = IIf(Label352.ForeColor = Color.Blue, CDbl(Label352.Text), 1 / CDbl(Label352.Text))
        MatrixA(2, 0) = IIf(Label353.ForeColor = Color.Blue, 1 / CDbl(Label353.Text), CDbl(Label353.Text))
        MatrixA(2, 1) = IIf(Label352.ForeColor = Color.Blue, 1 / CDbl(Label352.Text), CDbl(Label352.Text))
        MatrixA(2, 2) = 1

        Dim EigenvectorPa = CallHeightAHP(MatrixA)

        ' Results are written in item order A, B, C to Label463, Label464 and Label465.
        Label463.Text = Format(EigenvectorPa(0) * 100, "#.##00")
        Label464.Text = Format(EigenvectorPa(1) * 100, "#.##00")
        Label465.Text = Format(EigenvectorPa(2) * 100, "#.##00")

    End Sub

    ''' <summary>
    ''' Click handler for a three-item grid with Label438 = A–B, Label432 = A–C and Label431 = B–C,
    ''' loading the clicked cell into TrackBarAhpR and its captions.
    ''' </summary>
    Private Sub ClickOnMatrixAhpR(sender As Object, e As EventArgs) Handles Label431.Click, Label432.Click, Label438.Click
        If sender Is Label438 Then
            TrackBarAhpR.Value = IIf(Label438.ForeColor = Color.Blue, CInt(Label438.Text) + 98, 100 - CInt(Label438.Text))
            LblAAhpR.Text = Partida2.Text
            LblAAhpR.Tag = "B"
            LblBAhpR.Text = Partida1.Text
            LblBAhpR.Tag = "A"
        ElseIf sender Is Label432 Then
            TrackBarAhpR.Value = IIf(Label432.ForeColor = Color.Blue, CInt(Label432.Text) + 98, 100 - CInt(Label432.Text))
            LblAAhpR.Text = Partida3.Text
            LblAAhpR.Tag = "C"
            LblBAhpR.Text = Partida1.Text
            LblBAhpR.Tag = "A"
        ElseIf sender Is Label431 Then
            TrackBarAhpR.Value = IIf(Label431.ForeColor = Color.Blue, CInt(Label431.Text) + 98, 100 - CInt(Label431.Text))
            LblAAhpR.Text = Partida3.Text
            LblAAhpR.Tag = "C"
            LblBAhpR.Text = Partida2.Text
            LblBAhpR.Tag = "B"
        End If
        QuitarErrorProvider(TrackBarAhpR)
    End Sub

End Class
