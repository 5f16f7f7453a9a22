''' <summary>
''' Counter form. Stock, prices and totals live only in these fields for the life of the form.
''' </summary>
Public Class Form3
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Dim date1 As String
    Dim date2 As String
    Dim dates As String
    ''' <summary>
    ''' Whole days between the two pickers, set by Button1 before pricing.
    ''' </summary>
    Dim numdays As Integer
    'Quantity of goods on stock
    'User can select needed number
    'Once rent, number of goods on stock and number of goods rented on [ x ] days are reduced
    Private p1() As Integer = New Integer() {70, 20, 40, 10, 80}
    ''' <summary>
    ''' Starting stock. Button2 writes the same numbers back, so change both together.
    ''' </summary>
    Private q1() As Integer = New Integer() {20, 20, 20, 10, 3}
    ''' <summary>
    ''' Each entry ends in tabs so that appending "x " and the stock count gives the same row layout
    ''' the designer and Button2 put in ListBox2. p1, q1 and n1 are parallel and share the ListBox2
    ''' row index.
    ''' </summary>
    Private n1() As String = New String() {"Tents" & vbTab & vbTab & vbTab & "($70/day)" & vbTab & vbTab, "Gas Stove" & vbTab & vbTab & "($20/day)" & vbTab & vbTab, "Gas Tank" & vbTab & vbTab & "($40/day)" & vbTab & vbTab, "Camping Axe" & vbTab & vbTab & "($10/day)" & vbTab & vbTab, "Inflatable Canoe" & vbTab & vbTab & "($80/day)" & vbTab & vbTab}
    ''' <summary>
    ''' Diving arrays are parallel and follow the ListBox3 row order.
    ''' </summary>
    Private p2() As Integer = New Integer() {40, 120, 40, 20}
    Private q2() As Integer = New Integer() {15, 15, 15, 15}
    Private n2() As String = New String() {"Swimming warm suit" & vbTab & "($40/day)" & vbTab & vbTab, "Oxygen tank" & vbTab & vbTab & "($120/day)" & vbTab, "Goggle" & vbTab & vbTab & vbTab & "($40/day)" & vbTab & vbTab, "Fins" & vbTab & vbTab & vbTab & "($20/day)   " & vbTab}
    ''' <summary>
    ''' Fishing arrays are parallel and follow the ListBox4 row order.
    ''' </summary>
    Private p3() As Integer = New Integer() {20, 5, 50, 40}
    Private q3() As Integer = New Integer() {15, 15, 15, 15}
    Private n3() As String = New String() {"Line" & vbTab & vbTab & vbTab & "($20/day)" & vbTab & vbTab, "Hooks" & vbTab & vbTab & vbTab & "($5/day)" & vbTab & vbTab, "Shrimps" & vbTab & vbTab & vbTab & "($50/day)" & vbTab & vbTab, "Accessories(knives, fork)" & vbTab & "($40/day)" & vbTab & vbTab}
    ''' <summary>
    ''' Running rent total shown in Label13. Total2 is the sale total shown in Label16. Both go back
    ''' to 0 only in Button2.
    ''' </summary>
    Dim Total As Integer
    Dim Total2 As Integer


    ''' <summary>
    ''' ListBox1 to ListBox4 sit at the same spot and size, so only the list for the chosen kind is
    ''' shown at a time.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        'To set the date lower limit and upper limit for the two datetimepicker
        ListBox1.Visible = False
        ListBox2.Visible = False
        ListBox3.Visible = False
        ListBox4.Visible = False
        'Make all the listbox hide
        Select Case ComboBox1.SelectedIndex
            Case 0
                ListBox2.Visible = True
            Case 1
                ListBox3.Visible = True
            Case 2
                ListBox4.Visible = True
        End Select
        'Depends on which kind of equipment was selected by user, the corresponding listbox will be displayed to the user
        ListBox2.SelectedIndex = -1
        ' Clearing the selection in every list keeps a row chosen under another kind from driving
        ' the next rent or sale.
        ListBox3.SelectedIndex = -1
        ListBox4.SelectedIndex = -1
        ' This exact text (four spaces, a dash, four spaces) is the "no quantity" marker that
        ' Button1 and Button3 compare against. Change all three places together.
        ComboBox2.Text = "    -    "
        'Setting the valures which are not equal to the default value reset to the original state (default state)
        DateTimePicker1.MaxDate = Today.AddMonths(6)
        ' Both pickers allow today through six months ahead. The limits are reapplied on every
        ' kind change, so "today" follows the clock.
        DateTimePicker1.MinDate = Today.AddDays(0)
        DateTimePicker2.MaxDate = Today.AddMonths(6)
        DateTimePicker2.MinDate = Today.AddDays(0)
        'Setting the DateTimePicker's upper and lower limit
    End Sub

    ''' <summary>
    ''' Offers 1 up to the current stock of the selected row in ComboBox2. With no row selected, or
    ''' zero stock, num is 0 and the dropdown ends up empty.
    ''' </summary>
    Private Sub ListBox2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox2.SelectedIndexChanged
        Dim num As Integer
        Select Case ListBox2.SelectedIndex
            Case 0
                num = q1(0)
            Case 1
                num = q1(1)
            Case 2
                num = q1(2)
            Case 3
                num = q1(3)
            Case 4
                num = q1(4)
        End Select
        ComboBox2.Items.Clear()
        For i As Integer = 1 To num
            ComboBox2.Items.Add(i)
        Next
    End Sub

    Private Sub ListBox3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox3.SelectedIndexChanged
        'Depends on the user's selection the corrensponding number of quantities of goods will be displayed
        Dim num As Integer
        ' With no row selected num stays 0, and ComboBox2 is left empty.
        Select Case ListBox3.SelectedIndex
            Case 0
                num = q2(0)
            Case 1
                num = q2(1)
            Case 2
                num = q2(2)
            Case 3
                num = q2(3)
        End Select
        ComboBox2.Items.Clear()
        For i As Integer = 1 To num
            ComboBox2.Items.Add(i)
        Next
    End Sub

    Private Sub ListBox4_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox4.SelectedIndexChanged
        Dim num As Integer
        Select Case ListBox4.SelectedIndex
            Case 0
                num = q3(0)
            Case 1
                num = q3(1)
            Case 2
                num = q3(2)
            Case 3
                num = q3(3)
        End Select
        ComboBox2.Items.Clear()
        For i As Integer = 1 To num
            ComboBox2.Items.Add(i)
        Next
    End Sub

    ''' <summary>
    ''' Rents the selected item for the picked range: stock drops by the quantity, a row goes to
    ''' ListBox5 and Total grows. ListBox5 is sorted, so rows appear in text order, not booking
    ''' order.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim sum As Integer
        date1 = DateTimePicker1.Value.Date
        ' The current clock time passes through Label13 and is appended after a space to both date
        ' strings, so the range shows the same time on each end. Label13 then shows Total again,
        ' or stays empty while Total is 0, and a successful rent refreshes it.
        Label13.Text = TimeOfDay
        date1 += " " & Label13.Text
        date2 = DateTimePicker2.Value.Date
        date2 += " " & Label13.Text
        dates = date1 & " ~ " & date2
        Label13.Text = ""
        If Total <> 0 Then Label13.Text = FormatCurrency(Total)
        If ComboBox1.SelectedIndex <> -1 Then
            'Make sure the user selected a kind of equipment, if not, oreminds him to select
            If (ComboBox2.SelectedIndex <> -1 Or ComboBox2.Text <> "    -    ") AndAlso IsNumeric(ComboBox2.Text) AndAlso CInt(ComboBox2.Text) > 0 Then
                'Make sure the user selected the number of goods, if not, reminds him to select
                numdays = DateTimePicker2.Value.Date.Subtract(DateTimePicker1.Value.Date).TotalDays
                ' Both dates are taken at midnight, so numdays counts whole days: the 1st to the
                ' 4th gives 3. An end date equal to the start gives 0 and is refused.
                If numdays > 0 Then
                    ' The quantity comes from the combo's text, so a typed number is accepted as
                    ' well as a picked one. Text that is not a number above 0 was refused with the
                    ' quantity message above.
                    Dim quantity As Integer = ComboBox2.Text
                    Select Case ComboBox1.SelectedIndex
                        Case 0
                            ' Only the row equal to SelectedIndex is processed, so each click
                            ' books at most one line. With no row selected the loop does nothing
                            ' and no message appears.
                            For n As Integer = 0 To ListBox2.Items.Count - 1
                                If ListBox2.SelectedIndex = n Then
                                    If quantity <= q1(n) Then
                                        sum += p1(n) * quantity
                                        'p1 is the price of goods, q1 is the quantity of goods
                                        q1(n) -= quantity
                                        'Minus the total quanlitey the user rented from stock
                                        ListBox2.Items.RemoveAt(n)
                                        'Refresh it
                                        ListBox2.Items.Insert(n, n1(n) & "x " & q1(n))
                                        ' Removing the selected row clears the selection. Choosing
                                        ' it again runs ListBox2_SelectedIndexChanged, so
                                        ' ComboBox2 then offers only 1 up to the reduced stock.
                                        ListBox2.SelectedIndex = n
                                        ' Days are applied after the stock update. For example, 2
                                        ' tents at $70 for 3 days gives 70 * 2 * 3 = 420.
                                        sum *= numdays
                                        'sum = price*quantities*number of days
                                        ListBox5.Items.Insert(ListBox5.Items.Count, n1(n) & "x " & quantity & vbTab & FormatCurrency(sum) & vbTab & dates)
                                        'Put the information into listbox5, rent list. Such equipment , quantities, price and dates
                                        Total += sum
                                        'Add the total
                                        Label13.Text = FormatCurrency(Total)
                                    Else
                                        ' Reached for a typed quantity above stock. Stock, lists
                                        ' and Total stay unchanged.
                                        MsgBox("Not enough quantity!!")
                                    End If
                                    'Stock enough for rent
                                End If
                            Next n
                        Case 1
                            For n As Integer = 0 To ListBox3.Items.Count - 1
                                If ListBox3.SelectedIndex = n Then
                                    If quantity <= q2(n) Then
                                        sum += p2(n) * quantity
                                        'p2 is the price of goods, q2 is the quantity of goods
                                        q2(n) -= quantity
                                        'Minus the total quanlitey the user rented from stock
                                        ListBox3.Items.RemoveAt(n)
                                        ListBox3.Items.Insert(n, n2(n) & "x " & q2(n))
                                        ' Re-selecting the row refills ComboBox2 from the new q2
                                        ' count, the same as in the camping branch.
                                        ListBox3.SelectedIndex = n
                                        sum *= numdays
                                        'sum = price*quantities*number of days
                                        ListBox5.Items.Insert(ListBox5.Items.Count, n2(n) & "x " & quantity & vbTab & FormatCurrency(sum) & vbTab & dates)
                                        'Put the information into listbox5, rent list. Such equipment , quantities, price and dates
                                        Total += sum
                                        Label13.Text = FormatCurrency(Total)
                                    Else
                                        MsgBox("Not enough quantity!!")
                                    End If
                                End If
                            Next n

                        Case 2
                            For n As Integer = 0 To ListBox4.Items.Count - 1
                                If ListBox4.SelectedIndex = n Then
                                    If quantity <= q3(n) Then
                                        sum += p3(n) * quantity
                                        'p3 is the price of goods, q3 is the quantity of goods
                                        q3(n) -= quantity
                                        'Minus the total quanlitey the user rented from stock
                                        ListBox4.Items.RemoveAt(n)
                                        ListBox4.Items.Insert(n, n3(n) & "x " & q3(n))
                                        ' Re-selecting the row refills ComboBox2 from the new q3
                                        ' count.
                                        ListBox4.SelectedIndex = n
                                        sum *= numdays
                                        'sum = price*quantities*number of days
                                        ListBox5.Items.Insert(ListBox5.Items.Count, n3(n) & "x " & quantity & vbTab & FormatCurrency(sum) & vbTab & dates)
                                        'Put the information into listbox5, rent list. Such equipment , quantities, price and dates
                                        Total += sum
                                        Label13.Text = FormatCurrency(Total)
                                    Else
                                        MsgBox("Not enough quantity!!")
                                    End If
                                End If
                            Next n
                    End Select
                Else
                    MsgBox("The first date of the rental must be larger then the last date !", , "Warning Message")
                    'Make sure the user choosed a appropriate late date
                End If
            Else
                MsgBox("Please select available quantity!", , "Warning Message")
            End If
        Else
            MsgBox("Please select a kind of equipment!", , "Warning Message")
        End If
    End Sub

    ''' <summary>
    ''' Sells the selected item with no date range: sum is price times quantity, e.g. 3 hooks at $5
    ''' give 15. The sum is added to Total2 and listed in ListBox6, which is also sorted by text.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        'Do not need the rent period to buy goods
        Dim sum As Integer
        If ComboBox1.SelectedIndex <> -1 Then
            If (ComboBox2.SelectedIndex <> -1 Or ComboBox2.Text <> "    -    ") AndAlso IsNumeric(ComboBox2.Text) AndAlso CInt(ComboBox2.Text) > 0 Then
                Dim quantity As Integer = ComboBox2.Text
                Select Case ComboBox1.SelectedIndex
                    Case 0
                        For n As Integer = 0 To ListBox2.Items.Count - 1
                            If ListBox2.SelectedIndex = n Then
                                If quantity <= q1(n) Then
                                    sum += p1(n) * quantity
                                    'p1 is the price of goods, q1 is the quantity of goods
                                    q1(n) -= quantity
                                    ListBox2.Items.RemoveAt(n)
                                    ListBox2.Items.Insert(n, n1(n) & "x " & q1(n))
                                    ListBox2.SelectedIndex = n
                                    ListBox6.Items.Insert(ListBox6.Items.Count, n1(n) & "x " & quantity & vbTab & FormatCurrency(sum))
                                    'Put the information into listbox6, buy list. Such equipment, quantities and price
                                    Total2 += sum
                                    Label16.Text = FormatCurrency(Total2)
                                Else
                                    MsgBox("Not enough quantity!!")
                                End If
                            End If
                        Next n
                    Case 1
                        For n As Integer = 0 To ListBox3.Items.Count - 1
                            If ListBox3.SelectedIndex = n Then
                                If quantity <= q2(n) Then
                                    sum += p2(n) * quantity
                                    q2(n) -= quantity
                                    ListBox3.Items.RemoveAt(n)
                                    ListBox3.Items.Insert(n, n2(n) & "x " & q2(n))
                                    ListBox3.SelectedIndex = n
                                    ListBox6.Items.Insert(ListBox6.Items.Count, n2(n) & "x " & quantity & vbTab & FormatCurrency(sum))
                                    Total2 += sum
                                    Label16.Text = FormatCurrency(Total2)
                                Else
                                    MsgBox("Not enough quantity!!")
                                End If
                            End If
                        Next n

                    Case 2
                        For n As Integer = 0 To ListBox4.Items.Count - 1
                            If ListBox4.SelectedIndex = n Then
                                If quantity <= q3(n) Then
                                    sum += p3(n) * quantity
                                    q3(n) -= quantity
                                    ListBox4.Items.RemoveAt(n)
                                    ListBox4.Items.Insert(n, n3(n) & "x " & q3(n))
                                    ListBox4.SelectedIndex = n
                                    ListBox6.Items.Insert(ListBox6.Items.Count, n3(n) & "x " & quantity & vbTab & FormatCurrency(sum))
                                    Total2 += sum
                                    Label16.Text = FormatCurrency(Total2)
                                Else
                                    MsgBox("Not enough quantity!!")
                                End If
                            End If
                        Next n
                End Select
            Else
                MsgBox("Please select available quantity!", , "Warning Message")
            End If
        Else
            MsgBox("Please select a kind of equipment!", , "Warning Message")
        End If
    End Sub


    ''' <summary>
    ''' Restores starting stock, clears both booking lists and totals, and rebuilds every equipment
    ''' row.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Must match the q1 initializer and the "x" counts added to ListBox2 below.
        q1(0) = 20
        q1(1) = 20
        q1(2) = 20
        q1(3) = 10
        q1(4) = 3
        'Refresh the q1 value, correspong to listbox2
        q2(0) = 15
        q2(1) = 15
        q2(2) = 15
        q2(3) = 15
        'Refresh the q2 value, corresponf to listbox3
        q3(0) = 15
        q3(1) = 15
        q3(2) = 15
        q3(3) = 15
        'Refresh the q3 value, correspond to listbox4
        Total = 0
        Total2 = 0
        'Set total to zero
        ComboBox1.SelectedIndex = -1
        ComboBox1.Text = "-Please select-"
        ComboBox2.SelectedIndex = -1
        DateTimePicker1.Update()
        DateTimePicker2.Refresh()
        'Refresh all combobox, datetimepicker
        ListBox5.Items.Clear()
        ListBox6.Items.Clear()
        'Make listbox 5, 6 to become empty
        Label13.Text = ""
        Label16.Text = ""
        'Total equal to zero
        ListBox1.Visible = True
        'Refill the equipment listboxes
        ListBox2.Items.Clear()
        ' Row texts follow n1 & "x " & count, so a later rent or sale rewrites them in the same
        ' layout.
        ListBox2.Items.Add("Tents" & vbTab & vbTab & vbTab & "($70/day)" & vbTab & vbTab & "x 20")
        ListBox2.Items.Add("Gas Stove " & vbTab & vbTab & "($20/day)" & vbTab & vbTab & "x 20")
        ListBox2.Items.Add("Gas Tank" & vbTab & vbTab & "($40/day)" & vbTab & vbTab & "x 20")
        ListBox2.Items.Add("Camping Axe" & vbTab & vbTab & "($10/day)" & vbTab & vbTab & "x 10")
        ListBox2.Items.Add("Inflatable Canoe" & vbTab & vbTab & "($80/day)" & vbTab & vbTab & "x 3")
        ListBox3.Items.Clear()
        ListBox3.Items.Add("Swimming warm suit     " & vbTab & "($40/day)" & vbTab & vbTab & "x 15")
        ListBox3.Items.Add("Oxygen tank" & vbTab & vbTab & "($120/day)" & vbTab & "x 15")
        ListBox3.Items.Add("Goggle" & vbTab & vbTab & vbTab & "($40/day)" & vbTab & vbTab & "x 15")
        ListBox3.Items.Add("Fins" & vbTab & vbTab & vbTab & "($20/day)" & vbTab & vbTab & "x 15")
        ListBox4.Items.Clear()
        ListBox4.Items.Add("Line" & vbTab & vbTab & vbTab & "($20/day)" & vbTab & vbTab & "x 15")
        ListBox4.Items.Add("Hooks" & vbTab & vbTab & vbTab & "($5/day)" & vbTab & vbTab & "x 15")
        ListBox4.Items.Add("Shrimps" & vbTab & vbTab & vbTab & "($50/day)" & vbTab & vbTab & "x 15")
        ListBox4.Items.Add("Accessories(knives, fork)" & vbTab & "($40/day)" & vbTab & vbTab & "x 15")
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        ' Starts calc.exe as a separate process; the form does not wait for it.
        System.Diagnostics.Process.Start("calc.exe")
    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click

    End Sub

    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click

    End Sub
End Class
