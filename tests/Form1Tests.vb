''' <summary>
''' Drives Form1 through its buttons and reads six of its text boxes to check the figures shown, and
''' checks that Customer reads back default field values on a new row and keeps its rows and current
''' position through binary serialization. Each test builds its own objects, so no state passes
''' between tests.
''' </summary>
Public Class Form1Tests

    ''' <summary>
    ''' The order of these names fixes the order of every expected array below.
    ''' </summary>
    Private Shared Function Figures(ByVal form As Form1) As String()
        Return New String() {"txtCRIBeforeSave", "txtRCBeforeSave", "txtCRIAfterRestore", "txtRCAfterRestore", "txtCRIAfterUndo", "txtRCAfterUndo"}.
            Select(Function(name) form.Controls(name).Text).ToArray()
    End Function

    Private Shared Sub Click(ByVal form As Form1, ByVal button As String)
        DirectCast(form.Controls(button), System.Windows.Forms.Button).PerformClick()
    End Sub

    <Fact>
    Public Sub RunWithRestoreShowsTheRestoredRowThenTheRowLeftAfterUndo()
        Using form As New Form1()
            ' Showing the form first matters, since PerformClick raises Click only when the button
            ' can be selected.
            form.Show()
            Click(form, "btnRunWithRestore")
            Assert.Equal(New String() {"2", "3", "2", "3", "1", "2"}, Figures(form))
        End Using
    End Sub

    <Fact>
    Public Sub RunWithoutRestoreAfterARunWithRestoreClearsTheListAndTheRestoreBoxes()
        Using form As New Form1()
            form.Show()
            Click(form, "btnRunWithRestore")
            Click(form, "btnRunWithoutRestore")
            ' Only the two restore boxes change, to empty; the other four figures match the first
            ' run.
            Assert.Equal(New String() {"2", "3", "", "", "1", "2"}, Figures(form))
        End Using
    End Sub

End Class

Public Class CustomerTests

    <Fact>
    Public Sub ANewCustomerReadsBackEmptyFieldsInsteadOfThrowing()
        Dim customers As New Customer()
        customers.Add()
        ' BusinessLayer.Add fills text columns with "" and other columns with the type's default,
        ' so both reads succeed.
        Assert.Equal(0, customers.cust_pk)
        Assert.Equal("", customers.cust_Company)
    End Sub

    <Fact>
    Public Sub ACustomerComesBackThroughBinarySerializationWithItsRowsAndCurrentRow()
        Dim customers As New Customer()
        customers.Add()
        customers.cust_Company = "ABC Mfg"
        customers.Add()
        customers.cust_Company = "XYZ Inc"
        customers.SaveCurrentRowIndex()
        customers.Add()
        customers.cust_Company = "Acme"
        ' The three Adds leave rows 0 to 2, and the saved "XYZ Inc" row is still at index 1, so
        ' the index becomes 1 and no row is added.
        customers.RestoreCurrentRowIndex(False)
        Dim formatter As New BinaryFormatter()
        Using stream As New MemoryStream()
            ' GetObjectData writes only the table and the index, so the copy has no saved rows to
            ' restore.
            formatter.Serialize(stream, customers)
            stream.Position = 0
            Dim copy As Customer = DirectCast(formatter.Deserialize(stream), Customer)
            Assert.Equal(3, copy.Count)
            Assert.Equal(1, copy.CurrentRowIndex)
            Assert.Equal("XYZ Inc", copy.cust_Company)
        End Using
    End Sub

End Class
