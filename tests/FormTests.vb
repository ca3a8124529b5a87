<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' These tests run one at a time because MessagesDuring scans and closes every open form in the
''' process, so a parallel test could close another test's message box.
''' </summary>
Public Class FormTests

    ' Runs action while a timer closes each message box it opens; returns each box's caption and text.
    Private Shared Function MessagesDuring(action As Action) As List(Of String)
        Dim messages As New List(Of String)
        ' A Windows Forms timer ticks on the UI thread, so its handler runs only while action is
        ' pumping messages, for example inside the modal loop of a message box.
        Using timer As New Timer With {.Interval = 50}
            AddHandler timer.Tick,
                Sub()
                    ' The open forms are copied into a list first, because closing a form changes
                    ' Application.OpenForms while it is being enumerated.
                    For Each f As Form In New List(Of Form)(Application.OpenForms.Cast(Of Form)())
                        ' A form counts as a message box only if it has a private instance field
                        ' named msgbox_text, so frmMain and other ordinary forms stay open.
                        Dim field = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                        If field IsNot Nothing Then
                            ' Entries read as caption, colon and text, so the expected "Error:
                            ' ..." strings mean a box captioned Error.
                            messages.Add(f.Text & ": " & CStr(field.GetValue(f)))
                            f.Close()
                        End If
                    Next
                End Sub
            timer.Start()
            ' The timer is disposed once action returns, so boxes opened later are not closed by
            ' it.
            action()
        End Using
        Return messages
    End Function

    Private Shared Function Box(form As frmMain, name As String) As TextBox
        Return CType(form.Controls(name), TextBox)
    End Function

    Private Shared Sub Click(form As frmMain, name As String)
        CType(form.Controls(name), Button).PerformClick()
    End Sub

    Private Shared Function Grid(form As frmMain) As DataGridView
        Return CType(form.Controls("dgvTable"), DataGridView)
    End Function

    <Fact>
    Public Sub StartKeepsProgramRunning()
        Dim exe = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Ch08HandsOnProject3.exe")
        Dim info As New ProcessStartInfo("mono", """" & exe & """") With {.UseShellExecute = False, .RedirectStandardError = True}
        Using program = Process.Start(info)
            ' The test passes only if the program is still running after eight seconds. It is then
            ' killed so no process is left behind, and its error output becomes the failure
            ' message.
            Dim exited = program.WaitForExit(8000)
            If Not exited Then program.Kill()
            Assert.False(exited, program.StandardError.ReadToEnd())
        End Using
    End Sub

    <Fact>
    Public Sub CalculateFillsEveryRowFromDefaults()
        Using form As New frmMain()
            form.Show()
            Click(form, "btnCalculate")
            Dim table = Grid(form)
            Dim first = table.Rows(0)
            ' Each row holds two amount and tax pairs. With the defaults, the left pair starts at
            ' 10 with tax 0.80 (10 × 0.08), and the right pair starts at 56 with tax 4.48 (56 ×
            ' 0.08). Both are formatted as currency in the current culture.
            Assert.Equal({(10.0).ToString("c"), (0.8).ToString("c"), (56.0).ToString("c"), (4.48).ToString("c")},
                         first.Cells.Cast(Of DataGridViewCell)().Select(Function(c) CStr(c.Value)))
            ' The placeholder row that the grid keeps for user entry is skipped.
            Dim last = table.Rows.Cast(Of DataGridViewRow)().Last(Function(r) Not r.IsNewRow)
            Assert.Equal((55.0).ToString("c"), last.Cells(0).Value)
            Assert.Equal((55.0 * 0.08).ToString("c"), last.Cells(1).Value)
            ' The last row has 55 on the left and an empty right cell.
            Assert.Null(last.Cells(2).Value)
        End Using
    End Sub

    <Fact>
    Public Sub CalculateErrorsLeaveGridAsItWas()
        Using form As New frmMain()
            form.Show()
            Click(form, "btnCalculate")
            Dim table = Grid(form)
            Dim rows = table.Rows.Count
            ' A starting value of 100 is above the ending value, which raises the minimum and
            ' maximum error.
            Box(form, "txtStartingValue").Text = "100.00"
            Assert.Equal({"Error: Minimum value must be less than maximum value"}, MessagesDuring(Sub() Click(form, "btnCalculate")))
            Assert.Equal(rows, table.Rows.Count)
            Box(form, "txtStartingValue").Text = "10.00"
            Box(form, "txtIncrement").Text = "0"
            Assert.Equal({"Error: Increment must be greater than zero"}, MessagesDuring(Sub() Click(form, "btnCalculate")))
            Assert.Equal(rows, table.Rows.Count)
            Box(form, "txtIncrement").Text = "1"
            Box(form, "txtRate").Text = "abc"
            ' Non-numeric rate text makes the click show no message and leaves the earlier first
            ' cell in place.
            Assert.Empty(MessagesDuring(Sub() Click(form, "btnCalculate")))
            Assert.Equal(rows, table.Rows.Count)
            Assert.Equal((10.0).ToString("c"), table.Rows(0).Cells(0).Value)
            Box(form, "txtRate").Text = "0.08"
            Click(form, "btnCalculate")
            ' Recalculating after the errors still gives four columns.
            Assert.Equal(4, table.Columns.Count)
        End Using
    End Sub

    <Fact>
    Public Sub ClearRemovesRowsAndKeepsHeaders()
        Using form As New frmMain()
            form.Show()
            Click(form, "btnCalculate")
            Click(form, "btnClear")
            Dim table = Grid(form)
            ' Only the placeholder row remains after Clear.
            Assert.True(table.Rows.Cast(Of DataGridViewRow)().All(Function(r) r.IsNewRow))
            Assert.Equal({"Amount", "Tax", "Amount", "Tax"}, table.Columns.Cast(Of DataGridViewColumn)().Select(Function(c) c.HeaderText))
        End Using
    End Sub

    <Fact>
    Public Sub ExitClosesForm()
        ' No Using block is needed here, because the test checks that Exit itself disposes the
        ' shown form.
        Dim form As New frmMain()
        form.Show()
        Click(form, "btnExit")
        Assert.True(form.IsDisposed)
    End Sub

    ' The other three boxes hold numeric defaults, so one message alone also shows that numeric text passes.
    <Theory>
    <InlineData("txtStartingValue", "Starting value must be numeric")>
    <InlineData("txtEndingValue", "Ending value must be numeric")>
    <InlineData("txtIncrement", "Increment must be numeric")>
    <InlineData("txtRate", "Rate must be numeric")>
    Public Sub NonNumericBoxReportsItsMessage(name As String, message As String)
        Using form As New frmMain()
            form.Show()
            Box(form, name).Text = "ten"
            ' ValidateChildren returns false when a child's validation fails, and the message box
            ' appears while it runs.
            Assert.Equal({"Error: " & message}, MessagesDuring(Sub() Assert.False(form.ValidateChildren())))
        End Using
    End Sub

End Class
