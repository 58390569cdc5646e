' Computes pay when Calculate is clicked: gross is hours times rate, tax is 20% of gross, and net
' is gross minus tax. A Static local keeps a running gross total across clicks. Entering either
' text box clears the three per-calculation labels but leaves the total showing.
Option Explicit On
Public Class Form1

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Private Sub btnStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStop.Click
        Me.Close()
    End Sub

    Private Sub btnCalculate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalculate.Click


        Dim sngHours As Single
        Dim sngRate As Single
        Dim sngGross As Single
        Dim sngTaxAmount As Single
        ' For example, 40 hours at 12.5 gives gross 500, tax 100 and net 400.
        Const sngTaxRate As Single = 0.2
        Dim sngNetPay As Single
        ' Static keeps this value between clicks on the same form instance, starting at 0.
        Static sngTotal As Single

        ' Empty or non-numeric text asks for numbers, before any label or the total changes.
        Try
            sngHours = CSng(txtH.Text)
            sngRate = CSng(txtR.Text)
        Catch ex As InvalidCastException
            MsgBox("Please enter numbers for hours worked and hourly rate.")
            Exit Sub
        End Try
        sngGross = sngHours * sngRate
        sngTaxAmount = sngTaxRate * sngGross
        sngNetPay = sngGross - sngTaxAmount

        lblTax.Text = sngTaxAmount
        lblGross.Text = sngGross
        lblNet.Text = sngNetPay
        ' Only gross is accumulated, and nothing here resets it.
        sngTotal = sngTotal + sngGross
        LblTotal.Text = sngTotal


    End Sub

    Private Sub txtH_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtH.Enter
        lblGross.ResetText()
        lblNet.ResetText()
        lblTax.ResetText()

    End Sub

    Private Sub txtR_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtR.Enter
        lblGross.ResetText()
        lblNet.ResetText()
        lblTax.ResetText()
    End Sub
End Class
