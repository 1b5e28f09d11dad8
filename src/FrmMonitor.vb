' On load, fills seven progress bars, each from a sum given by Funciones.SumaAhp or
' SumaAhpConductor and a matching count, passed through DivMatrix and then ProdMatrix2D with a
' weight string looked up by key. The seven bar values are then joined into one string to compute
' PrBarGeneral, and each value is copied into its label.
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports System.Windows.Forms.VisualStyles.VisualStyleElement.TreeView

Public Class FrmMonitor

    Private Sub FrmMonitor_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim Conta() As String
        Dim ContaFin As String
        Dim ContaR As String
        Dim ContaPa As String
        Dim ContaL As String
        Dim ContaCoD As String
        Dim ContaC As String

        ' Only element 0 of the split count is used, both here and later as the divisor for
        ' PrBarA.
        Conta = Split(Funciones.CountPosteArmados(), " ")
        ' ContaFin is reused as scratch, so each sum must be taken just before the bar that
        ' consumes it.
        ContaFin = Funciones.SumaAhp("AVFISP", "BT_SOP*")


        ' Assigning a result outside the bar's Minimum to Maximum range raises
        ' ArgumentOutOfRangeException.
        PrBarP.Value = Funciones.ProdMatrix2D(Funciones.DivMatrix(ContaFin, Conta(0)), Funciones.LeerValorPorClave("AhpPsub"))

        ContaR = Funciones.CountRet()
        ContaFin = Funciones.SumaAhp("AVFIS", "BT_RET_I*,BT_RET_V*")

        PrBarR.Value = Funciones.ProdMatrix2D(Funciones.DivMatrix(ContaFin, ContaR), Funciones.LeerValorPorClave("AhpRsub"))

        ContaPa = Funciones.CountPat()
        ContaFin = Funciones.SumaAhp("AVFIS", "BT_PAT*")
        PrBarPa.Value = Funciones.ProdMatrix2D(Funciones.DivMatrix(ContaFin, ContaPa), Funciones.LeerValorPorClave("AhpPasub"))


        ContaL = Funciones.CountLu()
        ContaFin = Funciones.SumaAhp("AVFIS", "BT_ALU*")

        PrBarL.Value = Funciones.ProdMatrix2D(Funciones.DivMatrix(ContaFin, ContaL), Funciones.LeerValorPorClave("AhpLsub"))


        ContaCoD = Funciones.CountAcm()
        ContaFin = Funciones.SumaAhp("AVFIS", "BT_ACO_L*,BT_ACO_C*")

        PrBarCoD.Value = Funciones.ProdMatrix2D(Funciones.DivMatrix(ContaFin, ContaCoD), Funciones.LeerValorPorClave("AhpCoDsub"))


        ' PrBarA shares the PrBarP count but sums under "AVFISA".
        ContaFin = Funciones.SumaAhp("AVFISA", "BT_SOP*")
        PrBarA.Value = Funciones.ProdMatrix2D(Funciones.DivMatrix(ContaFin, Conta(0)), Funciones.LeerValorPorClave("AhpAsub"))


        ContaC = Funciones.CountConductor()
        ContaFin = Funciones.SumaAhpConductor("AVFISC")

        PrBarC.Value = Funciones.ProdMatrix2D(Funciones.DivMatrix(ContaFin, ContaC), Funciones.LeerValorPorClave("AhpCsub"))


        'calculo general
        ContaFin = PrBarP.Value.ToString & " " & PrBarR.Value.ToString & " " & PrBarA.Value.ToString & " " & PrBarC.Value.ToString & " " & PrBarPa.Value.ToString & " " & PrBarL.Value.ToString & " " & PrBarCoD.Value.ToString
        ' Needs all seven bars set first; values are joined in the order P, R, A, C, Pa, L, CoD,
        ' not the fill order.
        PrBarGeneral.Value = Funciones.ProdMatrix2D(Funciones.DivMatrix(ContaFin, "100"), Funciones.LeerValorPorClave("AhpGeneral"))

        ' Labels show each bar's integer Value converted implicitly to text.
        LblP.Text = PrBarP.Value
        LblR.Text = PrBarR.Value
        LblA.Text = PrBarA.Value
        LblC.Text = PrBarC.Value
        LblPa.Text = PrBarPa.Value
        LblL.Text = PrBarL.Value
        LblCoD.Text = PrBarCoD.Value
        LblGeneral.Text = PrBarGeneral.Value
    End Sub
End Class
