''' <summary>
''' Checks the payroll window by typing into its controls, found by name, and reading its labels
''' back. Most tests build the form on the test thread with ShownForm, fill and click it with
''' Calculate, and check the labels with AssertShown. The two startup tests run the real entry point
''' with StartProgram instead. Those windows belong to the program thread, so later calls go through
''' Invoke, and the test joins that thread at the end.
''' </summary>
Public Class Form1Tests

    ' Runs the program's own entry point on a thread of its own and waits for its window.
    Private Shared Function StartProgram(ByRef program As Thread) As Form
        program = New Thread(Sub() GetType(PayrollTax.Form1).Assembly.EntryPoint.Invoke(Nothing, Nothing))
        program.Start()
        ' Polls up to 200 times at 50 ms, about ten seconds, until the first form has a window
        ' handle, so Invoke on it can work.
        For i As Integer = 1 To 200
            If Application.OpenForms.Count > 0 AndAlso Application.OpenForms(0).IsHandleCreated Then Return Application.OpenForms(0)
            Thread.Sleep(50)
        Next
        Throw New TimeoutException("the main window did not open")
    End Function

    Private Shared Function ShownForm() As Form
        Dim form As New PayrollTax.Form1()
        form.Show()
        Return form
    End Function

    Private Shared Sub Calculate(form As Form, hours As String, rate As String)
        form.Controls("txtH").Text = hours
        form.Controls("txtR").Text = rate
        CType(form.Controls("btnCalculate"), Button).PerformClick()
    End Sub

    Private Shared Sub AssertShown(form As Form, gross As String, tax As String, net As String, total As String)
        Assert.Equal(gross, form.Controls("lblGross").Text)
        Assert.Equal(tax, form.Controls("lblTax").Text)
        Assert.Equal(net, form.Controls("lblNet").Text)
        Assert.Equal(total, form.Controls("LblTotal").Text)
    End Sub

    <Fact>
    Public Sub StartOpensThePayrollWindow()
        Dim program As Thread = Nothing
        Dim form As Form = StartProgram(program)
        Assert.IsType(Of PayrollTax.Form1)(form)
        Assert.Equal("Payroll with constant tax rate", form.Text)
        For Each caption As String In {"Hours worked:", "Hourly rate:", "Gross pay", "Tax", "Net pay", "Total pay", "Calculate Pay", "Stop"}
            ' ControlCollection is not generic, so Cast is needed before searching it for a
            ' visible control by caption.
            Assert.Contains(form.Controls.Cast(Of Control)(), Function(c) c.Text = caption AndAlso c.Visible)
        Next
        Assert.Equal("0", form.Controls("LblTotal").Text)
        ' Close must run on the form's own thread. Joining within ten seconds shows its message
        ' loop ended.
        form.Invoke(New MethodInvoker(AddressOf form.Close))
        Assert.True(program.Join(10000))
    End Sub

    <Fact>
    Public Sub CalculatePayShowsGrossTaxNetAndAddsGrossToTheTotal()
        Using form As Form = ShownForm()
            Calculate(form, "40", "12.5")
            ' Tax stays a fifth of gross. 40 x 12.5 gives 500 gross, 100 tax and 400 net. Then 10
            ' x 20 gives 200, 40 and 160, and the total grows from 500 to 700.
            AssertShown(form, "500", "100", "400", "500")
            Calculate(form, "10", "20")
            AssertShown(form, "200", "40", "160", "700")
        End Using
    End Sub

    <Fact>
    Public Sub EnteringHoursOrRateClearsGrossTaxAndNetButNotTheTotal()
        Using form As Form = ShownForm()
            Calculate(form, "40", "12.5")
            ' Moving focus into the rate box must blank the three result labels but keep the
            ' total.
            form.ActiveControl = form.Controls("txtR")
            AssertShown(form, "", "", "", "500")
            Calculate(form, "10", "20")
            form.ActiveControl = form.Controls("txtH")
            AssertShown(form, "", "", "", "700")
        End Using
    End Sub

    <Fact>
    Public Sub NonNumericHoursAskForNumbersAndChangeNothing()
        Using form As Form = ShownForm(), closer As New System.Windows.Forms.Timer With {.Interval = 200}
            Dim prompted As Boolean = False
            ' The prompt is modal: close it from its own message loop.
            AddHandler closer.Tick, Sub()
                                        For Each open As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                            If open IsNot form Then prompted = True : open.Close()
                                        Next
                                    End Sub
            Calculate(form, "40", "12.5")
            closer.Start()
            Calculate(form, "forty", "12.5")
            Assert.True(prompted)
            ' Rejected input leaves the earlier results and total as they were.
            AssertShown(form, "500", "100", "400", "500")
        End Using
    End Sub

    <Fact>
    Public Sub StopClosesTheWindowAndEndsTheProgram()
        Dim program As Thread = Nothing
        Dim form As Form = StartProgram(program)
        form.Invoke(New MethodInvoker(AddressOf CType(form.Controls("btnStop"), Button).PerformClick))
        Assert.True(program.Join(10000))
        Assert.True(form.IsDisposed)
    End Sub

End Class
