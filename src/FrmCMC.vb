' Fills a four-column grid with one row per span length from 5 to 275 in steps of 5, with every
' other input fixed. For each span it builds coefficients A and B, Funciones.EcCambioCondiciones
' turns them into Esfuerzo, and tension and sag follow from that value.
Imports System.Math

Public Class FrmCMC
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Dim VanoInicial As Integer = 5
        Dim VanoFinal As Integer = 275
        Dim Salto As Integer = 5

        ' Rows are never cleared, so each click appends 55 more.
        DataGridView1.ColumnCount = 4
        DataGridView1.Columns(0).Name = "Vano"
        DataGridView1.Columns(1).Name = "Esfuerzo"
        DataGridView1.Columns(2).Name = "Tiro"
        DataGridView1.Columns(3).Name = "Flecha"

        Dim g As Double = 9.81
        Dim N As Integer = 25 'Número de subconductores
        Dim dk As Double = 17 ' diámetro del haz

        Dim ρ As Double = 1.226
        Dim Ecn As Double = 60820
        Dim αn As Double = 0.000023

        Dim σ As Double = 7400
        ' With σ = 7400 and N = 25, Tmn = 296 and TEDS = 53.28.
        Dim Tmn As Double = σ / N

        Dim S As Double = 0.18
        Dim TEDS As Double = S * Tmn
        Dim T50 As Double = 0.5 * Tmn
        Dim θ1 As Double = 18
        Dim h1 As Double = 0
        Dim S1 As Double = 0.18
        Dim h2 As Double = 0
        Dim θ2 As Double = 2
        Dim VelocidadViento As Double = 70
        Dim Cf As Double = 0.6
        Dim EspesorHielo As Double = 0
        Dim Peso1 As Double = ρ
        Dim PresionViento As Double = 0.0042 * VelocidadViento ^ 2 * g
        Dim FuerzaViento As Double = PresionViento * (dk + 2 * EspesorHielo) / 1000
        Dim PesoHielo As Double = 0.0029 * (EspesorHielo ^ 2 + EspesorHielo * dk)
        ' Vertical weight and wind force combine as perpendicular components; with zero ice,
        ' PesoHielo is 0.
        Dim PesoAparente As Double = Sqrt((ρ + PesoHielo) ^ 2 + FuerzaViento ^ 2)

        Dim Tiro, Esfuerzo, Flecha, A, B As Double

        For Vano As Integer = VanoInicial To VanoFinal Step Salto
            ' Both coefficients scale with Vano squared; θ2 − θ1 adds −16 times αn·Ecn to A.
            A = αn * Ecn * (θ2 - θ1) + Peso1 ^ 2 * Vano ^ 2 * Ecn / (24 * N ^ 2 * TEDS ^ 2) - TEDS
            B = PesoAparente ^ 2 * Vano ^ 2 * Ecn / (24 * N ^ 2)
            Esfuerzo = CDbl(Funciones.EcCambioCondiciones(A, B))
            Tiro = Esfuerzo * N
            ' Sag is span squared times weight, over eight times the total tension Esfuerzo·N.
            Flecha = Vano ^ 2 * PesoAparente / (8 * Esfuerzo * N)
            Dim Fila As String() = {CStr(Vano), CStr(Esfuerzo), CStr(Tiro), CStr(Flecha)}
            DataGridView1.Rows.Add(Fila)
        Next

    End Sub


End Class
