Imports System.Globalization
Imports System.Reflection
Imports Xunit

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Drives the program's own form as a user would.
''' </summary>
Public Class ScoutsFormTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit builds a fresh instance for each test, so every test starts from its own form with no
    ''' totals carried over.
    ''' </summary>
    Private ReadOnly Form As New ScoutsForm

    Public Sub New()
        ' Fixes number formatting so the expected totals use a comma for thousands and a period
        ' for decimals, as in "1,525.00".
        CultureInfo.CurrentCulture = New CultureInfo("en-US")
        Form.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Form.Close()
    End Sub

    ''' <summary>
    ''' Clicks the button and returns the caption and text of the message box it shows
    ''' (Nothing when none), closing the box. Mono's MessageBox is a modal form.
    ''' </summary>
    Private Function Click(name As String) As String()
        Dim shown As String() = Nothing
        ' PerformClick blocks while a modal message box is open, so this timer, ticking inside
        ' that box's message loop, finds the box, records its caption and text, and closes it so
        ' the click can return.
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick,
            Sub()
                For Each box As Form In Application.OpenForms
                    ' Only a message box has this private field, which tells it apart from the
                    ' main form.
                    Dim text As FieldInfo = box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                    If text IsNot Nothing Then
                        shown = {box.Text, CStr(text.GetValue(box))}
                        box.Close()
                        Exit For
                    End If
                Next
            End Sub
        timer.Start()
        CType(Form.Controls(name), Button).PerformClick()
        ' Disposing stops the timer so it cannot fire during later clicks or tests.
        timer.Dispose()
        Return shown
    End Function

    ''' <summary>
    ''' Returns the message box's caption and text, or Nothing when the entry was accepted silently.
    ''' </summary>
    Private Function Enter(group As String, sale As String) As String()
        Form.Controls("GroupTextBox").Text = group
        Form.Controls("SaleTextBox").Text = sale
        Return Click("OkButton")
    End Function

    Private Function Totals() As String
        Dim shown As String() = Click("TotalsButton")
        Assert.Equal("Scout Raffle Sales Summary", shown(0))
        Return shown(1)
    End Function

    <Fact>
    Public Sub StartOpensScoutsFormAsMainWindow()
        ' Closes the constructor's form so the only form found afterwards is the one the entry
        ' point opens.
        Form.Close()
        Assert.Equal(0, Application.OpenForms.Count)
        Dim title As String = Nothing
        Dim timer As New Timer With {.Interval = 200}
        AddHandler timer.Tick,
            Sub()
                If Application.OpenForms.Count > 0 Then
                    title = Application.OpenForms(0).Text
                    Application.OpenForms(0).Close()
                End If
            End Sub
        timer.Start()
        ' The timer closes the first open form after 200 ms, so a blocking entry point still
        ' returns.
        GetType(ScoutsForm).Assembly.EntryPoint.Invoke(Nothing, {New String() {}})
        timer.Dispose()
        Assert.Equal("Scout Raffle Ticket Sales", title)
    End Sub

    <Fact>
    Public Sub OkAddsSaleToGroupTotalAndClearsBoxes()
        ' A Null result means no error box appeared; the two group 3 sales add to 1500 + 25 =
        ' 1525.
        Assert.Null(Enter("3", "1500"))
        Assert.Null(Enter("3", "25"))
        Assert.Null(Enter("5", "40"))
        Assert.Equal("", Form.Controls("GroupTextBox").Text)
        Assert.Equal("", Form.Controls("SaleTextBox").Text)
        Dim shown As String = Totals()
        Assert.Contains("Group 3= 1,525.00", shown)
        Assert.Contains("Group 5= 40.00", shown)
    End Sub

    <Fact>
    Public Sub BadEntryShowsDataEntryErrorAndChangesNoTotal()
        ' Snapshot of the totals, so the final check shows that the rejected entries changed
        ' nothing.
        Dim before As String = Totals()
        ' Both values fall outside the accepted range 1 to 8.
        For Each group As String In {"9", "0"}
            Assert.Equal({"Data Entry Error", "Enter a valid group number (1-8)"}, Enter(group, "10"))
        Next
        ' An empty sale or a non-numeric group gets a different message from an out-of-range
        ' group.
        For Each entry As String() In {({"3", ""}), ({"x", "10"})}
            Assert.Equal({"Data Entry Error", "Numeric entries required for both group number and sales."}, Enter(entry(0), entry(1)))
        Next
        Assert.Equal(before, Totals())
    End Sub

    <Fact>
    Public Sub TotalsListsEveryGroup()
        Enter("1", "7")
        Enter("8", "1200")
        Dim expected As String = ""
        For group As Integer = 1 To 8
            ' For group 1 this adds "Group 1= 7.00" plus a newline; the last line also ends in a
            ' newline, so the comparison is exact.
            expected &= "Group " & group & "= " & If(group = 1, "7.00", If(group = 8, "1,200.00", "0.00")) & Environment.NewLine
        Next
        Assert.Equal(expected, Totals())
    End Sub
End Class
