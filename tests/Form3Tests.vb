''' <summary>
''' Drives Form3 through its own controls, as a user would, and reads what a user reads.
''' </summary>
Public Class Form3Tests
    Implements IDisposable

    ''' <summary>
    ''' Each test gets its own Form3 here, because xUnit builds a new instance of the class per test
    ''' and Dispose closes that form, so no stock or totals carry over between tests.
    ''' </summary>
    Private ReadOnly f As New Form3()

    Public Sub New()
        f.Show()
        ' Show raises Load and DoEvents drains pending messages, so the form's startup handlers
        ' have run before any test reads a control.
        Application.DoEvents()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        f.Close()
    End Sub

    ''' <summary>
    ''' Returns Object so callers can use late binding, such as .SelectedIndex and .Text, without
    ''' casts; Controls(name) only searches the form's direct children.
    ''' </summary>
    Private Function C(name As String) As Object
        Return f.Controls(name)
    End Function

    Private Sub Choose(kind As Integer, row As Integer)
        C("ComboBox1").SelectedIndex = kind
        ' Kind 0, 1 and 2 map to ListBox2, ListBox3 and ListBox4, so Choose(2, 1) selects row 1 of
        ' ListBox4.
        C("ListBox" & (kind + 2)).SelectedIndex = row
    End Sub

    Private Sub Rent(days As Integer)
        ' The start date is set before the end date. Small day counts stay inside the pickers'
        ' six-month range, and Rent(0) makes both dates equal.
        C("DateTimePicker1").Value = Today
        C("DateTimePicker2").Value = Today.AddDays(days)
        C("Button1").PerformClick()
    End Sub

    ''' <summary>Every row of ListBox2 to ListBox6 and both totals.</summary>
    Private Function State() As String
        ' Builds one snapshot string from both totals and every row of the item lists and the rent
        ' and buy lists (ListBox5, ListBox6), so whole-form state can be compared before and
        ' after.
        Dim s As String = C("Label13").Text & "|" & C("Label16").Text
        For i As Integer = 2 To 6
            For Each row As String In C("ListBox" & i).Items
                s &= "|" & row
            Next
        Next
        Return s
    End Function

    ''' <summary>The non-empty tab-separated cells of one row of a list.</summary>
    Private Function Cells(list As String, index As Integer) As String()
        ' Drops empty pieces so repeated tabs used for alignment do not shift cell positions.
        Return CStr(C(list).Items(index)).Split(vbTab).Where(Function(p) p <> "").ToArray()
    End Function

    ''' <summary>Runs click; a timer closes the message box it opens. Returns that box's caption.</summary>
    Private Function Message(click As Action) As String
        Dim caption As String = Nothing
        ' The timer ticks from the UI message loop. A box shown inside click runs its own loop,
        ' which still lets Tick fire while click is blocked.
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               For Each other As Form In Application.OpenForms
                                   If other IsNot f Then
                                       ' Stops first so a later tick cannot close a second window
                                       ' or overwrite caption.
                                       t.Stop()
                                       caption = other.Text
                                       other.Close()
                                       Exit For
                                   End If
                               Next
                           End Sub
        t.Start()
        click()
        t.Dispose()
        ' Stays Nothing when click opened no other form before it returned.
        Return caption
    End Function

    <Fact>
    Public Sub Start_OffersTheKindsWithEveryListHidden()
        Dim kinds As ComboBox = C("ComboBox1")
        ' Trim is needed because the items may carry padding around the names.
        Assert.Equal({"Camping", "Diving", "Fishing"}, kinds.Items.Cast(Of String)().Select(Function(k) k.Trim()))
        Assert.False(C("ListBox2").Visible Or C("ListBox3").Visible Or C("ListBox4").Visible)
    End Sub

    <Fact>
    Public Sub ChooseKind_ShowsOnlyItsListAndResetsQuantityAndDates()
        For kind As Integer = 0 To 2
            C("ComboBox1").SelectedIndex = kind
            For list As Integer = 2 To 4
                Assert.Equal(list = kind + 2, C("ListBox" & list).Visible)
            Next
            Assert.Equal("    -    ", C("ComboBox2").Text)
            For Each picker As String In {"DateTimePicker1", "DateTimePicker2"}
                Assert.Equal(Today, C(picker).MinDate)
                Assert.Equal(Today.AddMonths(6), C(picker).MaxDate)
            Next
        Next
    End Sub

    <Fact>
    Public Sub ChooseItem_OffersOneUpToItsStock()
        Dim quantity As ComboBox = C("ComboBox2")
        Choose(0, 0)
        ' Quantities run from 1 to the row's stock, so row 0 offers 20 and row 4 offers 3.
        Assert.Equal(Enumerable.Range(1, 20), quantity.Items.Cast(Of Integer)())
        Choose(0, 4)
        Assert.Equal(Enumerable.Range(1, 3), quantity.Items.Cast(Of Integer)())
    End Sub

    <Fact>
    Public Sub Rent_ListsTheRowTakesStockAndAddsToTotal()
        Choose(0, 0)
        C("ComboBox2").SelectedItem = 2
        Rent(3)
        Dim row() As String = Cells("ListBox5", 0)
        ' 2 tents × $70 × 3 days = $420.00, and stock falls from 20 to 18.
        Assert.Equal({"Tents", "($70/day)", "x 2", "$420.00"}, row.Take(4))
        Dim range() As String = row.Last().Split({" ~ "}, StringSplitOptions.None)
        Assert.StartsWith(CStr(Today), range(0))
        ' StartsWith is used because a time may follow each date in the range cell.
        Assert.StartsWith(CStr(Today.AddDays(3)), range(1))
        Assert.EndsWith("x 18", C("ListBox2").Items(0))
        Assert.Equal("$420.00", C("Label13").Text)
        C("ComboBox2").SelectedItem = 1
        Rent(3)
        ' The second rental adds 1 × $70 × 3 = $210, giving $630.00, and stock falls to 17.
        Assert.Equal("$630.00", C("Label13").Text)
        Assert.EndsWith("x 17", C("ListBox2").Items(0))
    End Sub

    <Fact>
    Public Sub Rent_RefusedChangesNothing()
        Dim before As String = State()
        ' Refused cases in order: no kind, no item, zero days, quantity above stock 3, then bad
        ' typed text. The over-stock case checks only that some box appeared.
        Assert.Equal("Warning Message", Message(Sub() Rent(3)))
        C("ComboBox1").SelectedIndex = 0
        Assert.Equal("Warning Message", Message(Sub() Rent(3)))
        Choose(0, 0)
        C("ComboBox2").SelectedItem = 2
        Assert.Equal("Warning Message", Message(Sub() Rent(0)))
        Choose(0, 4)
        C("ComboBox2").Text = "4"
        Assert.NotNull(Message(Sub() Rent(3)))
        For Each typed As String In {"-2", "0", "abc", ""}
            C("ComboBox2").Text = typed
            Assert.Equal("Warning Message", Message(Sub() Rent(3)))
        Next
        Assert.Equal(before, State())
    End Sub

    <Fact>
    Public Sub Buy_ListsTheRowTakesStockAndAddsToTotal()
        Choose(2, 1)
        C("ComboBox2").SelectedItem = 3
        C("Button3").PerformClick()
        ' Buying has no day factor: 3 × $5 = $15.00, and row 1's stock drops from 15 to 12.
        Assert.Equal({"Hooks", "($5/day)", "x 3", "$15.00"}, Cells("ListBox6", 0))
        Assert.EndsWith("x 12", C("ListBox4").Items(1))
        Assert.Equal("$15.00", C("Label16").Text)
    End Sub

    <Fact>
    Public Sub Buy_RefusedChangesNothing()
        Dim before As String = State()
        Assert.Equal("Warning Message", Message(Sub() C("Button3").PerformClick()))
        C("ComboBox1").SelectedIndex = 2
        Assert.Equal("Warning Message", Message(Sub() C("Button3").PerformClick()))
        Choose(2, 1)
        C("ComboBox2").Text = "16"
        Assert.NotNull(Message(Sub() C("Button3").PerformClick()))
        For Each typed As String In {"-2", "0", "abc", ""}
            C("ComboBox2").Text = typed
            Assert.Equal("Warning Message", Message(Sub() C("Button3").PerformClick()))
        Next
        Assert.Equal(before, State())
    End Sub

    <Fact>
    Public Sub ClearAll_PutsEverythingBack()
        Dim before As String = State()
        Choose(0, 2)
        C("ComboBox2").SelectedItem = 2
        Rent(3)
        Choose(2, 1)
        C("ComboBox2").SelectedItem = 3
        C("Button3").PerformClick()
        C("Button2").PerformClick()
        Assert.Equal(before, State())
        Choose(0, 0)
        C("ComboBox2").SelectedItem = 1
        Rent(3)
        ' After clearing, the total restarts, so 1 × $70 × 3 = $210.00 is not added to the earlier
        ' rental.
        Assert.Equal("$210.00", C("Label13").Text)
    End Sub

    <Fact>
    Public Sub Calculator_StartsCalcExe()
        Dim xcalc = Function() Process.GetProcesses().Where(Function(p) IO.Path.GetFileName(p.ProcessName) = "xcalc")
        ' Records existing process ids so that only instances started by this test are counted and
        ' killed.
        Dim before = xcalc().Select(Function(p) p.Id).ToList()
        Dim link As LinkLabel = C("LinkLabel1")
        ' Calls the form's private click handler directly through reflection, passing the label's
        ' first link.
        GetType(Form3).GetMethod("LinkLabel1_LinkClicked", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f, {link, New LinkLabelLinkClickedEventArgs(link.Links(0))})
        Dim started As Process() = {}
        ' Polls up to 50 times at 100 ms, about five seconds, for a new process to appear.
        For i As Integer = 1 To 50
            started = xcalc().Where(Function(p) Not before.Contains(p.Id)).ToArray()
            If started.Length > 0 Then Exit For
            Threading.Thread.Sleep(100)
        Next
        Assert.NotEmpty(started)
        For Each p As Process In started
            p.Kill()
        Next
    End Sub
End Class
