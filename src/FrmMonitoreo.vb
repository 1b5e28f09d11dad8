Imports System.Drawing.Color

Partial Public Class FrmMonitoreo
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label60 As Label
    Friend WithEvents Label61 As Label
    Friend WithEvents Label62 As Label
    Friend WithEvents Label63 As Label
    Friend WithEvents Label64 As Label
    Friend WithEvents Label65 As Label
    Friend WithEvents TabControl1 As TabControl
    Friend WithEvents TrackBarAhpR As TrackBar
    Friend WithEvents LblAAhpR As Label
    Friend WithEvents Label431 As Label
    Friend WithEvents Label432 As Label
    Friend WithEvents Label438 As Label
    Friend WithEvents LblBAhpR As Label
    Friend WithEvents LblVal4 As Label
    Friend WithEvents LblVal3 As Label
    Friend WithEvents LblVal2 As Label
    Friend WithEvents LblVal1 As Label
    Friend WithEvents Lblahp4 As Label
    Friend WithEvents Lblahp3 As Label
    Friend WithEvents Lblahp2 As Label
    Friend WithEvents Lblahp1 As Label
    Friend WithEvents AhpCoD As Label
    Friend WithEvents AhpL As Label
    Friend WithEvents AhpPa As Label

#Region "Monitoreo entre Item y Subitem"

    Private Sub Trkbar_ScrollAhpR(sender As Object, e As EventArgs) Handles TrackBarAhpR.Scroll


        ValidarTrackbar(TrackBarAhpR, LblAAhpR)
        Dim Valor As Integer 'si el valor de la izquierda del trackbar esta activado
        Dim ColorFuente As Color
        ' Values above 98 count from the right and show in blue, the rest count from the left and
        ' show in red, e.g. 105 gives 7 blue and 93 gives 7 red.
        If TrackBarAhpR.Value > 98 Then  'El Valor sera de 1 a 9 escala de satty  y verificando cual fue el que selecciono
            Valor = TrackBarAhpR.Value - 98
            ColorFuente = Blue

        Else
            Valor = 100 - TrackBarAhpR.Value
            ColorFuente = Red
        End If


        ' The two tags joined in B-then-A order pick the cell. Any other pair changes no cell, but
        ' the matrix below is still rebuilt from the current cells.
        Select Case LblBAhpR.Tag & LblAAhpR.Tag
            Case "AB"
                'aqui mostrare el valor en la celda correspondiente y su color requerido 
                Label438.Text = Valor
                Label438.ForeColor = ColorFuente

            Case "AC"
                Label432.Text = Valor 'si no retorno entonces se mostrara en la celda 
                Label432.ForeColor = ColorFuente

            Case "BC"
                Label431.Text = Valor 'si no retorno entonces se mostrara en la celda
                Label431.ForeColor = ColorFuente

        End Select

        Dim Matriz(2, 2) As Double
        Matriz(0, 0) = 1 'coloco inicialmente 1 para la diagonal 
        ' IIf evaluates both branches, so CDbl(Text) and 1 / Text always both run: each cell must
        ' hold a nonzero number or this throws. Blue puts the value in the row item's favour and
        ' red stores its reciprocal, e.g. "3" in blue gives (0,1) = 3 and (1,0) = 1/3; in red the
        ' two swap.
        Matriz(0, 1) = IIf(Label438.ForeColor = Blue, CDbl(Label438.Text), 1 / Label438.Text)
        Matriz(0, 2) = IIf(Label432.ForeColor = Blue, CDbl(Label432.Text), 1 / Label432.Text)

        ' The lower triangle mirrors the upper one as its reciprocal, so the matrix stays
        ' consistent with the three shown cells.
        Matriz(1, 0) = IIf(Label438.ForeColor = Blue, 1 / Label438.Text, CDbl(Label438.Text))
        Matriz(1, 1) = 1 'INICIALMENTE QUE PODRIA SER 1 
        Matriz(1, 2) = IIf(Label431.ForeColor = Blue, CDbl(Label431.Text), 1 / Label431.Text)

        Matriz(2, 0) = IIf(Label432.ForeColor = Blue, 1 / Label432.Text, CDbl(Label432.Text))
        Matriz(2, 1) = IIf(Label431.ForeColor = Blue, 1 / Label431.Text, CDbl(Label431.Text))
        Matriz(2, 2) = 1
        Dim DAhp As Object = Funciones.CallHeightAHP(Matriz)


        ' Each weight is shown as a percentage. Because the format starts with "#", a weight under
        ' 1 percent shows no digit before the point.
        Label379.Text = Format(DAhp(0) * 100, "#.##00")
        Label396.Text = Format(DAhp(1) * 100, "#.##00")
        Label451.Text = Format(DAhp(2) * 100, "#.##00")

    End Sub

#End Region

#Region "Configuration de AHP General y SubAhp "

    Private Sub FrmMonitoreo_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' The setting must hold at least seven space-separated values in the order P R A C Pa
            ' L CoD, or indexing past the end throws.
            Dim vectores = Split(Funciones.LeerValorPorClave("AhpGeneral"), " ")

            AhpP.Text = vectores(0)
            AhpR.Text = vectores(1)
            AhpA.Text = vectores(2)
            AhpC.Text = vectores(3)
            AhpPa.Text = vectores(4)
            AhpL.Text = vectores(5)
            AhpCoD.Text = vectores(6)

        Catch

            ' A second failure here is not caught and leaves the load handler.
            Dim vectores = Split(Funciones.LeerValorPorClave("AhpGeneral"), " ")

            AhpP.Text = vectores(0)
            AhpR.Text = vectores(1)
            AhpA.Text = vectores(2)
            AhpC.Text = vectores(3)
            AhpPa.Text = vectores(4)
            AhpL.Text = vectores(5)
            AhpCoD.Text = vectores(6)
        End Try
        ' Tab 6 is the summary that the other handlers return to.
        TabControl1.SelectedIndex = 6

    End Sub

    ''' <summary>
    ''' Only the clicked label is highlighted. Each branch reads its own sublist and uses as many
    ''' positions as that group has activities; unused rows are blanked.
    ''' </summary>
    Private Sub ClickOnAhpLbl(sender As Object, e As EventArgs) Handles LblAhpP.Click, LblAhpR.Click, LblAhpA.Click, LblAhpC.Click, LblAhpPa.Click, LblAhpL.Click, LblAhpCoD.Click
        If sender Is LblAhpP Then
            LblAhpP.BackColor = Color.Bisque
            LblAhpR.BackColor = Color.White
            LblAhpA.BackColor = Color.White
            LblAhpC.BackColor = Color.White
            LblAhpPa.BackColor = Color.White
            LblAhpL.BackColor = Color.White
            LblAhpCoD.BackColor = Color.White

            ' Four values are read, in the same order Button3 writes for tab 3.
            Dim Vectores = Split(Funciones.LeerValorPorClave("AhpPsub"), " ")
            Lblahp1.Text = "Transporte de Poste"
            LblVal1.Text = Vectores(0)
            Lblahp2.Text = "Excavacion"
            LblVal2.Text = Vectores(1)
            Lblahp3.Text = "Izaje Identificacion y Senalizacion de Poste"
            LblVal3.Text = Vectores(2)
            Lblahp4.Text = "Relleno y Compactacion"
            LblVal4.Text = Vectores(3)

        ElseIf sender Is LblAhpR Then
            LblAhpP.BackColor = Color.White
            LblAhpR.BackColor = Color.Bisque
            LblAhpA.BackColor = Color.White
            LblAhpC.BackColor = Color.White
            LblAhpPa.BackColor = Color.White
            LblAhpL.BackColor = Color.White
            LblAhpCoD.BackColor = Color.White

            ' Three values are read, matching the three Button3 writes for tab 4.
            Dim Vectores = Split(Funciones.LeerValorPorClave("AhpRsub"), " ")
            Lblahp1.Text = "Excavacion para Retenida"
            LblVal1.Text = Vectores(0)
            Lblahp2.Text = "Instalacion de Retenida"
            LblVal2.Text = Vectores(1)
            Lblahp3.Text = "Relleno y Compactacion"
            LblVal3.Text = Vectores(2)
            Lblahp4.Text = ""
            LblVal4.Text = ""

        ElseIf sender Is LblAhpA Then
            LblAhpP.BackColor = Color.White
            LblAhpR.BackColor = Color.White
            LblAhpA.BackColor = Color.Bisque
            LblAhpC.BackColor = Color.White
            LblAhpPa.BackColor = Color.White
            LblAhpL.BackColor = Color.White
            LblAhpCoD.BackColor = Color.White
            Dim Vectores = Split(Funciones.LeerValorPorClave("AhpAsub"), " ")
            Lblahp1.Text = "Montaje de Armado"
            LblVal1.Text = Vectores(0)
            Lblahp2.Text = ""
            LblVal2.Text = ""
            Lblahp3.Text = ""
            LblVal3.Text = ""
            Lblahp4.Text = ""
            LblVal4.Text = ""
        ElseIf sender Is LblAhpC Then
            LblAhpP.BackColor = Color.White
            LblAhpR.BackColor = Color.White
            LblAhpA.BackColor = Color.White
            LblAhpC.BackColor = Color.Bisque
            LblAhpPa.BackColor = Color.White
            LblAhpL.BackColor = Color.White
            LblAhpCoD.BackColor = Color.White

            Dim Vectores = Split(Funciones.LeerValorPorClave("AhpCsub"), " ")
            Lblahp1.Text = "Montaje de Conductor"
            LblVal1.Text = Vectores(0)
            Lblahp2.Text = ""
            LblVal2.Text = ""
            Lblahp3.Text = ""
            LblVal3.Text = ""
            Lblahp4.Text = ""
            LblVal4.Text = ""
        ElseIf sender Is LblAhpPa Then
            LblAhpP.BackColor = Color.White
            LblAhpR.BackColor = Color.White
            LblAhpA.BackColor = Color.White
            LblAhpC.BackColor = Color.White
            LblAhpPa.BackColor = Color.Bisque
            LblAhpL.BackColor = Color.White
            LblAhpCoD.BackColor = Color.White

            Dim Vectores = Split(Funciones.LeerValorPorClave("AhpPasub"), " ")
            Lblahp1.Text = "Excavacion para Puesta a Tierra"
            LblVal1.Text = Vectores(0)
            Lblahp2.Text = "Instalacion de Pozo a Tierra"
            LblVal2.Text = Vectores(1)
            Lblahp3.Text = "Relleno y Compactacion"
            LblVal3.Text = Vectores(2)
            Lblahp4.Text = ""
            LblVal4.Text = ""

        ElseIf sender Is LblAhpL Then
            LblAhpP.BackColor = Color.White
            LblAhpR.BackColor = Color.White
            LblAhpA.BackColor = Color.White
            LblAhpC.BackColor = Color.White
            LblAhpPa.BackColor = Color.White
            LblAhpL.BackColor = Color.Bisque
            LblAhpCoD.BackColor = Color.White

            Dim Vectores = Split(Funciones.LeerValorPorClave("AhpLsub"), " ")
            Lblahp1.Text = "Instalacion de Pastoral"
            LblVal1.Text = Vectores(0)
            Lblahp2.Text = "Instalacion de Luminaria"
            LblVal2.Text = Vectores(1)
            Lblahp3.Text = ""
            LblVal3.Text = ""
            Lblahp4.Text = ""
            LblVal4.Text = ""
        ElseIf sender Is LblAhpCoD Then
            LblAhpP.BackColor = Color.White
            LblAhpR.BackColor = Color.White
            LblAhpA.BackColor = Color.White
            LblAhpC.BackColor = Color.White
            LblAhpPa.BackColor = Color.White
            LblAhpL.BackColor = Color.White
            LblAhpCoD.BackColor = Color.Bisque

            Dim Vectores = Split(Funciones.LeerValorPorClave("AhpCoDsub"), " ")
            Lblahp1.Text = "Conexion de Acometida Domiciliaria"
            LblVal1.Text = Vectores(0)
            Lblahp2.Text = "Instalacion de Medidor"
            LblVal2.Text = Vectores(1)
            Lblahp3.Text = "Contraste de Medidor"
            LblVal3.Text = Vectores(2)
            Lblahp4.Text = ""
            LblVal4.Text = ""

        End If


    End Sub

    Private Sub DoubleClickOnLbl(sender As Object, e As EventArgs) Handles AhpP.DoubleClick, AhpR.DoubleClick, AhpA.DoubleClick, AhpC.DoubleClick, AhpPa.DoubleClick, AhpL.DoubleClick, AhpCoD.DoubleClick
        TabControl1.SelectedIndex = 0
    End Sub
    ''' <summary>
    ''' The tab is chosen by the first activity's text, so these strings must match the ones set on
    ''' click exactly. The groups with a single activity have no case, so double-clicking them does
    ''' nothing.
    ''' </summary>
    Private Sub ClickOnLblValores(sender As Object, e As EventArgs) Handles LblVal1.DoubleClick, LblVal2.DoubleClick, LblVal3.DoubleClick, LblVal4.DoubleClick
        Select Case Lblahp1.Text
            Case "Transporte de Poste"
                TabControl1.SelectedIndex = 3
            Case "Excavacion para Retenida"
                TabControl1.SelectedIndex = 4
            Case "Excavacion para Puesta a Tierra"
                TabControl1.SelectedIndex = 5
            Case "Instalacion de Pastoral"
                TabControl1.SelectedIndex = 2
            Case "Conexion de Acometida Domiciliaria"
                TabControl1.SelectedIndex = 1
        End Select
    End Sub

    ''' <summary>
    ''' The first press returns to the summary and a second press closes the form.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        If TabControl1.SelectedIndex <> 6 Then
            TabControl1.SelectedIndex = 6
        Else
            Me.Close()
        End If

    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Dim CadenaFinal As String = ""
        Dim ValorP, ValorR, ValorA, ValorC, ValorPa, ValorL As Integer

        ' Tab 0 holds the seven general weights, tabs 1 to 5 hold the sublists, and tab 6 is the
        ' summary. On any other tab nothing is saved.
        Select Case TabControl1.SelectedIndex

            Case 3
                ValorP = Val(Label295.Text) : ValorR = Val(Label296.Text) : ValorA = Val(Label297.Text)
                ' The last weight is the remainder, so it absorbs the rounding of the others.
                CadenaFinal = ValorP & " " & ValorR & " " & ValorA & " " & 100 - (ValorP + ValorR + ValorA)
                Funciones.ActualizarValorPorClave("AhpPsub", CadenaFinal) ''Actualizaremos los valores de los VectoresPropios
                LblVal1.Text = ValorP : LblVal2.Text = ValorR : LblVal3.Text = ValorA : LblVal4.Text = (100 - (ValorP + ValorR + ValorA))
                TabControl1.SelectedIndex = 6

            Case 4
                ' Val reads the percentages shown by the scroll handler, and the Integer
                ' assignment rounds them, e.g. 53.96 becomes 54 and 30.04 becomes 30. The third
                ' weight is then 100 - 84 = 16, so the saved list always adds up to 100.
                ValorP = Val(Label379.Text) : ValorR = Val(Label396.Text)
                CadenaFinal = ValorP & " " & ValorR & " " & 100 - (ValorP + ValorR)
                Funciones.ActualizarValorPorClave("AhpRsub", CadenaFinal) ''Actualizaremos los valores de los VectoresPropios
                LblVal1.Text = ValorP : LblVal2.Text = ValorR : LblVal3.Text = (100 - (ValorP + ValorR)) : LblVal4.Text = (0)
                TabControl1.SelectedIndex = 6

            Case 1
                ValorP = Val(Label36.Text) : ValorR = Val(Label39.Text)
                CadenaFinal = ValorP & " " & ValorR & " " & 100 - (ValorP + ValorR)
                Funciones.ActualizarValorPorClave("AhpCoDsub", CadenaFinal) ''Actualizaremos los valores de los VectoresPropios
                LblVal1.Text = ValorP : LblVal2.Text = ValorR : LblVal3.Text = (100 - (ValorP + ValorR)) : LblVal4.Text = (0)
                TabControl1.SelectedIndex = 6

            Case 2
                ValorP = Val(Label141.Text)
                CadenaFinal = ValorP & " " & 100 - ValorP
                Funciones.ActualizarValorPorClave("AhpLsub", CadenaFinal) ''Actualizaremos los valores de los VectoresPropios
                LblVal1.Text = ValorP : LblVal2.Text = (100 - ValorP)
                TabControl1.SelectedIndex = 6

            Case 5
                ValorP = Val(Label463.Text) : ValorR = Val(Label464.Text)
                CadenaFinal = ValorP & " " & ValorR & " " & 100 - (ValorP + ValorR)
                Funciones.ActualizarValorPorClave("AhpPasub", CadenaFinal) ''Actualizaremos los valores de los VectoresPropios
                LblVal1.Text = ValorP : LblVal2.Text = ValorR : LblVal3.Text = (100 - (ValorP + ValorR)) : LblVal4.Text = (0)
                TabControl1.SelectedIndex = 6

            Case 0
                ValorP = Val(Label60.Text) : ValorR = Val(Label61.Text) : ValorA = Val(Label62.Text)
                ValorC = Val(Label63.Text) : ValorPa = Val(Label64.Text) : ValorL = Val(Label65.Text)
                ' The order must stay P R A C Pa L CoD, because the load handler reads the list
                ' back by position.
                CadenaFinal = ValorP & " " & ValorR & " " & ValorA & " " & ValorC & " " & ValorPa & " " & ValorL & " " & 100 - (ValorP + ValorR + ValorA + ValorC + ValorPa + ValorL)
                Funciones.ActualizarValorPorClave("AhpGeneral", CadenaFinal) ''Actualizaremos los valores de los VectoresPropios
                AhpP.Text = ValorP : AhpR.Text = ValorR : AhpA.Text = ValorA : AhpC.Text = ValorC : AhpPa.Text = ValorPa : AhpL.Text = ValorL : AhpCoD.Text = (100 - (ValorP + ValorR + ValorA + ValorC + ValorPa + ValorL))
                TabControl1.SelectedIndex = 6
        End Select

        '       AhpGeneral
        '       AhpPsub
        '       AhpRsub
        '       AhpAsub
        '       AhpCsub
        '       AhpPasub
        '       AhpLsub
        '       AhpCoDsub
    End Sub
    ''' <summary>
    ''' This only flags the trackbar. It does not stop the caller, which goes on to use the current
    ''' value.
    ''' </summary>
    Sub ValidarTrackbar(TrackBarra As TrackBar, Leftlabel As Label)
        If Leftlabel.Text = "" Then
            ErrorProvider1.BlinkRate = 200
            ErrorProvider1.BlinkStyle = ErrorBlinkStyle.AlwaysBlink
            ErrorProvider1.SetError(TrackBarra, "Primero debes Elegir un elemento de la matriz de Comparaciones")
        End If


    End Sub
    Sub QuitarErrorProvider(TrackBarra As TrackBar)
        ' An empty message clears the error icon.
        ErrorProvider1.SetError(TrackBarra, "")
    End Sub

#End Region

End Class
