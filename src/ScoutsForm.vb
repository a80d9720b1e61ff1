''' <summary>
''' Program maintains totals for the sale of raffle tickets
''' by each pack.  There are eight packs.
''' </summary>
''' <remarks></remarks>
Public Class ScoutsForm

#Region "Module Level Variables"
    ''' <summary>
    ''' Totals for each pack
    ''' </summary>
    ''' <remarks></remarks>
    Private TotalInteger(7) As Integer
#End Region
#Region " OK Button"
    ''' <summary>
    ''' Event procedure executes when OK button is clicked
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub OkButton_Click(ByVal sender As System.Object, _
        ByVal e As System.EventArgs) Handles OkButton.Click
        Dim IntIndex As Integer
        Dim IntSale As Integer
        Try
            ' get and validate the group index
            IntIndex = Int32.Parse(GroupTextBox.Text) - 1
            ' Group numbers 1 to 8 map to array indexes 0 to 7, so group 3 updates
            ' TotalInteger(2); anything outside this range would miss the array.
            If IntIndex >= 0 And IntIndex <= 7 Then
                ' get and validate the sale
                IntSale = Int32.Parse(SaleTextBox.Text)
                ' add the sale to the total 
                TotalInteger(IntIndex) += IntSale
            Else
                MessageBox.Show("Enter a valid group number (1-8)", _
                    "Data Entry Error", MessageBoxButtons.OK, _
                    MessageBoxIcon.Exclamation)
            End If
        Catch
            ' Any exception from either Parse lands here, including empty or out-of-range text,
            ' and the total is left unchanged.
            MessageBox.Show("Numeric entries required for both group " _
                & "number and sales.", "Data Entry Error", _
                MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

        ' clear the text boxes and put the focus in the group text box
        With GroupTextBox
            ' Both boxes are cleared even after an error, so a rejected entry must be retyped in
            ' full.
            .Clear()
            .Focus()
        End With
        SaleTextBox.Clear()
    End Sub
#End Region
#Region " Totals Button"
    ''' <summary>
    ''' Event procedure exectues when the Totals Button is clicked
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub TotalsButton_Click(ByVal sender As System.Object, _
        ByVal e As System.EventArgs) Handles TotalsButton.Click
        Dim OutputString As String
        Dim LineString As String
        OutputString = String.Empty

        ' loop through the total integer array and add
        ' totals to the message box
        For intcounter As Integer = 0 To 7
            ' "N" uses the current culture, so 1500 shows as "1,500.00" in en-US.
            LineString = "Group " & (intcounter + 1).ToString & "= " & _
                TotalInteger(intcounter).ToString("N") & Environment.NewLine
            OutputString &= LineString
        Next
        MessageBox.Show(OutputString, "Scout Raffle Sales Summary")
    End Sub
#End Region

End Class
