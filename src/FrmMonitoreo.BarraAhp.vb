' Turns a slider position into a comparison between two of seven items, writes it into the
' matching cell label of an upper-triangular grid, then rebuilds the full 7x7 reciprocal matrix
' from all grid labels. The six results of Funciones.CallHeightAHP are shown as percentages, with
' the seventh as the remainder to 100. The grid labels are the shared state: their text holds the
' magnitude and their ForeColor the direction. A second handler works in reverse for a three-item
' grid, loading a clicked cell's value back onto its slider and naming the compared pair in two
' labels whose Tag letters identify it.
Imports Microsoft.Office.Interop
Imports System.Data.SqlClient
Imports MySql.Data.MySqlClient
Imports Excel = Microsoft.Office.Interop.Excel
Partial Public Class FrmMonitoreo
    Inherits Form

    ''' <summary>
    ''' Runs on each user scroll of TrkbarAHP; the pair being edited is whichever letters sit in
    ''' LblBAHP.Tag and LblAAHP.Tag at that moment.
    ''' </summary>
    Private Sub Trkbar_ScrollAHP(sender As Object, e As EventArgs) Handles TrkbarAHP.Scroll
        ValidarTrackbar(TrkbarAHP, LblAAHP)
        Dim valorbarra, ValorTrackbar As Integer
        Dim colorlabel As Color


        ValorTrackbar = TrkbarAHP.Value
        ' Positions above 98 mean blue with a magnitude of value minus 98, e.g. 101 gives 3;
        ' positions up to 98 mean red with 100 minus value, e.g. 97 gives 3 and 98 gives 2.
        If ValorTrackbar > 98 Then
            valorbarra = ValorTrackbar - 98
            colorlabel = Color.Blue
        Else
            valorbarra = 100 - ValorTrackbar
            colorlabel = Color.Red

        End If


        ' The key is the B tag followed by the A tag, so B "A" with A "C" gives "AC" and updates
        ' Lbl13; letters A to G map to digits 1 to 7 in the label names. Only upper-triangle keys
        ' have a case, so any other combination changes no label and the matrix below is rebuilt
        ' from unchanged values.
        Select Case LblBAHP.Tag & LblAAHP.Tag

            Case "AB"
                Lbl12.Text = valorbarra
                Lbl12.ForeColor = colorlabel
            Case "AC"
                Lbl13.Text = valorbarra
                Lbl13.ForeColor = colorlabel
            Case "AD"
                Lbl14.Text = valorbarra
                Lbl14.ForeColor = colorlabel
            Case "AE"
                Lbl15.Text = valorbarra
                Lbl15.ForeColor = colorlabel
            Case "AF"
                Lbl16.Text = valorbarra
                Lbl16.ForeColor = colorlabel
            Case "AG"
                Lbl17.Text = valorbarra
                Lbl17.ForeColor = colorlabel


            Case "BC"
                Lbl23.Text = valorbarra
                Lbl23.ForeColor = colorlabel
            Case "BD"
                Lbl24.Text = valorbarra
                Lbl24.ForeColor = colorlabel
            Case "BE"
                Lbl25.Text = valorbarra
                Lbl25.ForeColor = colorlabel
            Case "BF"
                Lbl26.Text = valorbarra
                Lbl26.ForeColor = colorlabel
            Case "BG"
                Lbl27.Text = valorbarra
                Lbl27.ForeColor = colorlabel

            Case "CD"
                Lbl34.Text = valorbarra
                Lbl34.ForeColor = colorlabel
            Case "CE"
                Lbl35.Text = valorbarra
                Lbl35.ForeColor = colorlabel
            Case "CF"
                Lbl36.Text = valorbarra
                Lbl36.ForeColor = colorlabel
            Case "CG"
                Lbl37.Text = valorbarra
                Lbl37.ForeColor = colorlabel


            Case "DE"
                Lbl45.Text = valorbarra
                Lbl45.ForeColor = colorlabel
            Case "DF"
                Lbl46.Text = valorbarra
                Lbl46.ForeColor = colorlabel
            Case "DG"
                Lbl47.Text = valorbarra
                Lbl47.ForeColor = colorlabel



            Case "EF"
                Lbl56.Text = valorbarra
                Lbl56.ForeColor = colorlabel
            Case "EG"
                Lbl57.Text = valorbarra
                Lbl57.ForeColor = colorlabel

            Case "FG"
                Lbl67.Text = valorbarra
                Lbl67.ForeColor = colorlabel
        End Select

        ' Bounds 6,6 give a 7x7 array, rebuilt in full on every scroll from all 21 cell labels,
        ' not only the one just changed.
        Dim Mt7(6, 6) As Double


        '----Matriz de comparaciones----



        Mt7(0, 0) = 1
        ' Every label must hold text CDbl can parse, because IIf evaluates both branches and so
        ' always converts the text and computes its reciprocal. Above the diagonal a blue label
        ' goes in as its number and a red one as its reciprocal: Lbl13 showing red 3 gives
        ' Mt7(0,2) = 1/3.
        Mt7(0, 1) = IIf(Lbl12.ForeColor = Color.Blue, CDbl(Lbl12.Text), 1 / CDbl(Lbl12.Text))
        Mt7(0, 2) = IIf(Lbl13.ForeColor = Color.Blue, CDbl(Lbl13.Text), 1 / CDbl(Lbl13.Text))
        Mt7(0, 3) = IIf(Lbl14.ForeColor = Color.Blue, CDbl(Lbl14.Text), 1 / CDbl(Lbl14.Text))
        Mt7(0, 4) = IIf(Lbl15.ForeColor = Color.Blue, CDbl(Lbl15.Text), 1 / CDbl(Lbl15.Text))
        Mt7(0, 5) = IIf(Lbl16.ForeColor = Color.Blue, CDbl(Lbl16.Text), 1 / CDbl(Lbl16.Text))
        Mt7(0, 6) = IIf(Lbl17.ForeColor = Color.Blue, CDbl(Lbl17.Text), 1 / CDbl(Lbl17.Text))

        ' Below the diagonal each entry is the reciprocal of its mirror: a blue 5 in Lbl12 gives
        ' Mt7(0,1) = 5 and Mt7(1,0) = 0.2, so Mt7(i,j) * Mt7(j,i) = 1 holds for every pair.
        Mt7(1, 0) = IIf(Lbl12.ForeColor = Color.Blue, 1 / CDbl(Lbl12.Text), CDbl(Lbl12.Text))
        Mt7(1, 1) = 1
        Mt7(1, 2) = IIf(Lbl23.ForeColor = Color.Blue, CDbl(Lbl23.Text), 1 / CDbl(Lbl23.Text))
        Mt7(1, 3) = IIf(Lbl24.ForeColor = Color.Blue, CDbl(Lbl24.Text), 1 / CDbl(Lbl24.Text))
        Mt7(1, 4) = IIf(Lbl25.ForeColor = Color.Blue, CDbl(Lbl25.Text), 1 / CDbl(Lbl25.Text))
        Mt7(1, 5) = IIf(Lbl26.ForeColor = Color.Blue, CDbl(Lbl26.Text), 1 / CDbl(Lbl26.Text))
        Mt7(1, 6) = IIf(Lbl27.ForeColor = Color.Blue, CDbl(Lbl27.Text), 1 / CDbl(Lbl27.Text))

        Mt7(2, 0) = IIf(Lbl13.ForeColor = Color.Blue, 1 / CDbl(Lbl13.Text), CDbl(Lbl13.Text))
        Mt7(2, 1) = IIf(Lbl23.ForeColor = Color.Blue, 1 / CDbl(Lbl23.Text), CDbl(Lbl23.Text))
        Mt7(2, 2) = 1
        Mt7(2, 3) = IIf(Lbl34.ForeColor = Color.Blue, CDbl(Lbl34.Text), 1 / CDbl(Lbl34.Text))
        Mt7(2, 4) = IIf(Lbl35.ForeColor = Color.Blue, CDbl(Lbl35.Text), 1 / CDbl(Lbl35.Text))
        Mt7(2, 5) = IIf(Lbl36.ForeColor = Color.Blue, CDbl(Lbl36.Text), 1 / CDbl(Lbl36.Text))
        Mt7(2, 6) = IIf(Lbl37.ForeColor = Color.Blue, CDbl(Lbl37.Text), 1 / CDbl(Lbl37.Text))

        Mt7(3, 0) = IIf(Lbl14.ForeColor = Color.Blue, 1 / CDbl(Lbl14.Text), CDbl(Lbl14.Text))
        Mt7(3, 1) = IIf(Lbl24.ForeColor = Color.Blue, 1 / CDbl(Lbl24.Text), CDbl(Lbl24.Text))
        Mt7(3, 2) = IIf(Lbl34.ForeColor = Color.Blue, 1 / CDbl(Lbl34.Text), CDbl(Lbl34.Text))
        Mt7(3, 3) = 1
        Mt7(3, 4) = IIf(Lbl45.ForeColor = Color.Blue, CDbl(Lbl45.Text), 1 / CDbl(Lbl45.Text))
        Mt7(3, 5) = IIf(Lbl46.ForeColor = Color.Blue, CDbl(Lbl46.Text), 1 / CDbl(Lbl46.Text))
        Mt7(3, 6) = IIf(Lbl47.ForeColor = Color.Blue, CDbl(Lbl47.Text), 1 / CDbl(Lbl47.Text))

        Mt7(4, 0) = IIf(Lbl15.ForeColor = Color.Blue, 1 / CDbl(Lbl15.Text), CDbl(Lbl15.Text))
        Mt7(4, 1) = IIf(Lbl25.ForeColor = Color.Blue, 1 / CDbl(Lbl25.Text), CDbl(Lbl25.Text))
        Mt7(4, 2) = IIf(Lbl35.ForeColor = Color.Blue, 1 / CDbl(Lbl35.Text), CDbl(Lbl35.Text))
        Mt7(4, 3) = IIf(Lbl45.ForeColor = Color.Blue, 1 / CDbl(Lbl45.Text), CDbl(Lbl45.Text))
        Mt7(4, 4) = 1
        Mt7(4, 5) = IIf(Lbl56.ForeColor = Color.Blue, CDbl(Lbl56.Text), 1 / CDbl(Lbl56.Text))
        Mt7(4, 6) = IIf(Lbl57.ForeColor = Color.Blue, CDbl(Lbl57.Text), 1 / CDbl(Lbl57.Text))

        Mt7(5, 0) = IIf(Lbl16.ForeColor = Color.Blue, 1 / CDbl(Lbl16.Text), CDbl(Lbl16.Text))
        Mt7(5, 1) = IIf(Lbl26.ForeColor = Color.Blue, 1 / CDbl(Lbl26.Text), CDbl(Lbl26.Text))
        Mt7(5, 2) = IIf(Lbl36.ForeColor = Color.Blue, 1 / CDbl(Lbl36.Text), CDbl(Lbl36.Text))
        Mt7(5, 3) = IIf(Lbl46.ForeColor = Color.Blue, 1 / CDbl(Lbl46.Text), CDbl(Lbl46.Text))
        Mt7(5, 4) = IIf(Lbl56.ForeColor = Color.Blue, 1 / CDbl(Lbl56.Text), CDbl(Lbl56.Text))
        Mt7(5, 5) = 1
        Mt7(5, 6) = IIf(Lbl67.ForeColor = Color.Blue, CDbl(Lbl67.Text), 1 / CDbl(Lbl67.Text))

        Mt7(6, 0) = IIf(Lbl17.ForeColor = Color.Blue, 1 / CDbl(Lbl17.Text), CDbl(Lbl17.Text))
        Mt7(6, 1) = IIf(Lbl27.ForeColor = Color.Blue, 1 / CDbl(Lbl27.Text), CDbl(Lbl27.Text))
        Mt7(6, 2) = IIf(Lbl37.ForeColor = Color.Blue, 1 / CDbl(Lbl37.Text), CDbl(Lbl37.Text))
        Mt7(6, 3) = IIf(Lbl47.ForeColor = Color.Blue, 1 / CDbl(Lbl47.Text), CDbl(Lbl47.Text))
        Mt7(6, 4) = IIf(Lbl57.ForeColor = Color.Blue, 1 / CDbl(Lbl57.Text), CDbl(Lbl57.Text))
        Mt7(6, 5) = IIf(Lbl67.ForeColor = Color.Blue, 1 / CDbl(Lbl67.Text), CDbl(Lbl67.Text))
        Mt7(6, 6) = 1


        ' Only the first six elements of the result are read; they are treated as fractions and
        ' scaled by 100.
        Dim M7 = Funciones.CallHeightAHP(Mt7)

        ' The format always shows at least two decimal places.
        Label60.Text = Format(M7(0) * 100, "#.##00")
        Label61.Text = Format(M7(1) * 100, "#.##00")
        Label62.Text = Format(M7(2) * 100, "#.##00")
        Label63.Text = Format(M7(3) * 100, "#.##00")
        Label64.Text = Format(M7(4) * 100, "#.##00")
        Label65.Text = Format(M7(5) * 100, "#.##00")
        ' The seventh figure is 100 minus the six values read back from the label text, so the
        ' seven labels sum to 100 even after display rounding; e.g. six labels of 10.00 leave
        ' 40.00.
        Label66.Text = Format(100 - (CDbl(Label60.Text) + CDbl(Label61.Text) + CDbl(Label62.Text) + CDbl(Label63.Text) + CDbl(Label64.Text) + CDbl(Label65.Text)), "#.##00")

    End Sub

    ''' <summary>
    ''' Handles clicks on the three cells of a three-item grid, and each branch fixes the pair for
    ''' the clicked cell: Label122 is A with B, Label116 is A with C, Label115 is B with C.
    ''' </summary>
    Private Sub ClickOnMatrixAhpCoD(sender As Object, e As EventArgs) Handles Label122.Click, Label116.Click, Label115.Click

        If sender Is Label122 Then
            ' Inverts the scroll mapping: blue 3 gives 101 and red 3 gives 97, so the slider
            ' returns to the position that produced the shown value. Assigning Value in code does
            ' not raise the TrackBar Scroll event.
            TrackBarAhpCoD.Value = IIf(Label122.ForeColor = Color.Blue, CInt(Label122.Text) + 98, 100 - CInt(Label122.Text))

            ' The second item of the pair goes in the A label and the first in the B label, the
            ' same layout the seven-item handler reads, where the B tag is the row letter and the
            ' A tag the column letter.
            LblAAhpCoD.Text = Partida2.Text
            LblAAhpCoD.Tag = "B"
            LblBAhpCoD.Text = Partida1.Text
            LblBAhpCoD.Tag = "A"
        ElseIf sender Is Label116 Then
            TrackBarAhpCoD.Value = IIf(Label116.ForeColor = Color.Blue, CInt(Label116.Text) + 98, 100 - CInt(Label116.Text))
            LblAAhpCoD.Text = Partida3.Text
            LblAAhpCoD.Tag = "C"
            LblBAhpCoD.Text = Partida1.Text
            LblBAhpCoD.Tag = "A"
        ElseIf sender Is Label115 Then
            TrackBarAhpCoD.Value = IIf(Label115.ForeColor = Color.Blue, CInt(Label115.Text) + 98, 100 - CInt(Label115.Text))
            LblAAhpCoD.Text = Partida3.Text
            LblAAhpCoD.Tag = "C"
            LblBAhpCoD.Text = Partida2.Text
            LblBAhpCoD.Tag = "B"
        End If
        ' Runs whichever cell was clicked; if the sender matches none of the three labels, only
        ' this call takes effect.
        QuitarErrorProvider(TrackBarAhpCoD)

    End Sub


End Class
