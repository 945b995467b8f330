Public Class Form1

    Private Sub btnRunWithRestore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRunWithRestore.Click
        _RestoreCurrentRowIndex = True
        RunTest()
    End Sub
    Private Sub btnRunWithoutRestore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRunWithoutRestore.Click
        _RestoreCurrentRowIndex = False
        RunTest()
    End Sub
    ''' <summary>
    ''' Each button sets this just before calling RunTest, and it decides whether the restore step
    ''' runs.
    ''' </summary>
    Private _RestoreCurrentRowIndex As Boolean

    ''' <summary>
    ''' Starts from a cleared list so repeated clicks show counts for these three records only.
    ''' </summary>
    Private Sub RunTest()

        ' Clear the customers.
        Customer1.Clear()

        ' Create three customers, two of which have the same name
        With Customer1
            .Add()
            .cust_Company = "ABC Mfg"
            .Add()
            .cust_Company = "XYZ Inc"
            .Add()
            .cust_Company = "ABC Mfg"
        End With

        ' Display the CurrentRowIndex and Count
        txtCRIBeforeSave.Text = Customer1.CurrentRowIndex.ToString
        txtRCBeforeSave.Text = Customer1.Count.ToString

        ' Save the current row index
        Customer1.SaveCurrentRowIndex()

        ' We will now restore the current row index,
        ' displaying the result.
        If _RestoreCurrentRowIndex Then
            ' Restore with CreateNew False so we'll find a match in the list.
            Customer1.RestoreCurrentRowIndex(False)
            ' In the text boxes, show the CurrentRowIndex and Count after restore.
            txtCRIAfterRestore.Text = Customer1.CurrentRowIndex.ToString
            txtRCAfterRestore.Text = Customer1.Count.ToString
        Else
            ' Blank these so values from an earlier run with restore are not left beside this
            ' run's results.
            txtCRIAfterRestore.Text = ""
            txtRCAfterRestore.Text = ""
        End If

        ' Do an undo, showing the CurrentRowIndex after the Undo
        Customer1.Undo()
        ' Undo runs in both modes, so these boxes compare the result with and without a restore.
        txtCRIAfterUndo.Text = Customer1.CurrentRowIndex.ToString
        txtRCAfterUndo.Text = Customer1.Count.ToString

    End Sub

End Class
