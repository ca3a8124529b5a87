Option Strict On

''' <summary>
''' Builds a two-column-pair tax table from four text boxes, while each box's Validating handler
''' reports non-numeric entries.
''' </summary>
Public Class frmMain

    Private Sub btnCalculate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalculate.Click
        Dim dblMin As Double
        Dim dblMax As Double
        Dim dblIncrement As Double
        Dim intRecordsCount As Integer
        Dim intLoop As Integer
        Dim dblTax As Double
        Dim dblAmount As Double
        Dim intLoop2 As Integer
        Dim dblRate As Double

        'Get values from textboxes
        Try
            ' All four values are parsed before anything changes, so one unparsable entry leaves
            ' the current grid as it was.
            dblMin = Convert.ToDouble(txtStartingValue.Text)
            dblMax = Convert.ToDouble(txtEndingValue.Text)
            dblIncrement = Convert.ToDouble(txtIncrement.Text)
            dblRate = Convert.ToDouble(txtRate.Text)
        Catch ex As Exception
            'Don't do anything, Textbox Validating event will take care of error messages
            Exit Sub
        End Try

        'Check if dblMin is less than dblMax
        If dblMin >= dblMax Then
            ' Equal values are rejected too, not just a start above the end.
            MessageBox.Show("Minimum value must be less than maximum value", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        If dblIncrement <= 0 Then
            MessageBox.Show("Increment must be greater than zero", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        'Find number of records in the grid
        intRecordsCount = Convert.ToInt32((dblMax - dblMin) / dblIncrement)

        'Calculate number of rows as Loop Counter
        intLoop = Convert.ToInt32(intRecordsCount / 2)

        'Clear Grid
        dgvTable.Rows.Clear()
        ' Columns are rebuilt on every click so repeated calculations don't keep adding four more.
        dgvTable.Columns.Clear()

        'Add Column Headers
        dgvTable.Columns.Add("Amount1", "Amount")
        dgvTable.Columns.Add("Tax1", "Tax")
        dgvTable.Columns.Add("Amount2", "Amount")
        dgvTable.Columns.Add("Tax2", "Tax")

        ' make grid table structure to hold records
        dgvTable.Rows.Add(intLoop + 1)

        'looping to fill the table
        dblAmount = dblMin
        ' With the defaults, (100 - 10) / 1 gives 90 records and an intLoop of 45. Convert.ToInt32 rounds
        ' halves to even, so 91 records also give 46. The loop runs intLoop + 1 times, filling
        ' 10.00 through 55.00 in the left pair.
        For intLoop2 = 0 To intLoop
            'adding first set of records
            dgvTable.Rows(intLoop2).Cells(0).Value = dblAmount.ToString("c")
            ' At the default rate, 10.00 * 0.08 gives 0.80, shown in the current culture's
            ' currency format.
            dblTax = dblAmount * dblRate
            dgvTable.Rows(intLoop2).Cells(1).Value = dblTax.ToString("c")
            dblAmount += dblIncrement
        Next

        ' dblAmount is not reset, so the right pair continues from the amount after the last left
        ' entry and takes the remaining intRecordsCount - intLoop amounts, intRecordsCount + 1 in all.
        For intLoop2 = 0 To intRecordsCount - intLoop - 1
            'adding second set of records
            dgvTable.Rows(intLoop2).Cells(2).Value = dblAmount.ToString("c")
            dblTax = dblAmount * dblRate
            dgvTable.Rows(intLoop2).Cells(3).Value = dblTax.ToString("c")
            dblAmount += dblIncrement
        Next
    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        ' Only rows are removed; the four column headers stay until the next calculation.
        dgvTable.Rows.Clear()
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Setting e.Cancel keeps focus in the box until its text is numeric.
    ''' </summary>
    Private Sub txtEndingValue_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtEndingValue.Validating
        If Not IsNumeric(txtEndingValue.Text) Then
            MessageBox.Show("Ending value must be numeric", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            e.Cancel = True
        End If
    End Sub

    Private Sub txtIncrement_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtIncrement.Validating
        If Not IsNumeric(txtIncrement.Text) Then
            MessageBox.Show("Increment must be numeric", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            e.Cancel = True
        End If
    End Sub

    Private Sub txtRate_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtRate.Validating
        If Not IsNumeric(txtRate.Text) Then
            MessageBox.Show("Rate must be numeric", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            e.Cancel = True
        End If
    End Sub

    Private Sub txtStartingValue_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtStartingValue.Validating
        If Not IsNumeric(txtStartingValue.Text) Then
            MessageBox.Show("Starting value must be numeric", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            e.Cancel = True
        End If
    End Sub

End Class
