''' <summary>
''' Writes a three-line contacts file to a fresh temporary directory and checks that OLMain lists
''' the contacts in file order, that header clicks toggle the sort, and that double-clicks build the
''' recipients. A separate check calls the sorter directly. Numeric texts compare as numbers, dates
''' compare as dates, and a number sorts before plain text. Descending reverses each result.
''' </summary>
Public Class ContactsTests
    ' Raises a ListView event as a click on the window would.
    Private Shared Sub Raise(ByVal List As ListView, ByVal Name As String, ByVal Args As EventArgs)
        ' The method is found by name among the non-public instance members of ListView, so Name
        ' must be one of its On methods. Invoking it runs OLMain's handlers.
        GetType(ListView).GetMethod(Name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(List, {Args})
    End Sub

    <Fact>
    Public Sub ListedSortedByAHeaderBothWaysAndPickedIntoTheRecipients()
        OLMainMdl.ContactsDirectory = IO.Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())).FullName
        IO.File.WriteAllLines(IO.Path.Combine(OLMainMdl.ContactsDirectory, "TSSMSContacts.txt"), {"Carol,0733", "Alice,0911", "Bob,0100"})
        Using Main As New OLMain
            Main.Show()
            Dim List = Main.ListView1
            Dim Numbers = Function() List.Items.Cast(Of ListViewItem)().Select(Function(I) I.SubItems(1).Text).ToArray()
            Assert.Equal({"Carol", "Alice", "Bob"}, List.Items.Cast(Of ListViewItem)().Select(Function(I) I.Text))
            Assert.Equal({"0733", "0911", "0100"}, Numbers())
            Raise(List, "OnColumnClick", New ColumnClickEventArgs(1))
            ' The first click on column 1 sorts ascending and the second sorts descending.
            Assert.Equal({"0100", "0733", "0911"}, Numbers())
            Raise(List, "OnColumnClick", New ColumnClickEventArgs(1))
            Assert.Equal({"0911", "0733", "0100"}, Numbers())
            List.Items(0).Selected = True
            Raise(List, "OnDoubleClick", EventArgs.Empty)
            List.Items(2).Selected = True
            Raise(List, "OnDoubleClick", EventArgs.Empty)
            ' Two picks are joined with ";".
            Assert.Equal("0911;0100", Main.Text2.Text)
        End Using
    End Sub

    <Fact>
    Public Sub SorterComparesNumbersThenDatesElseTextAndDescendingSwaps()
        Dim Ascending As New OLListViewSort.clsListviewSorter(0, SortOrder.Ascending)
        Dim Descending As New OLListViewSort.clsListviewSorter(0, SortOrder.Descending)
        Dim Item = Function(Text As String) New ListViewItem(Text)
        ' Compared as text, "10" would come before "9".
        Assert.True(Ascending.Compare(Item("9"), Item("10")) < 0)
        Assert.True(Ascending.Compare(Item("10 January 2021"), Item("9 January 2020")) > 0)
        Assert.True(Ascending.Compare(Item("10"), Item("abc")) < 0)
        Assert.True(Descending.Compare(Item("9"), Item("10")) > 0)
        Assert.True(Descending.Compare(Item("10 January 2021"), Item("9 January 2020")) < 0)
        ' In ascending order, an item with no second column sorts before one that has it.
        Assert.True(New OLListViewSort.clsListviewSorter(1, SortOrder.Ascending).Compare(Item("a"), New ListViewItem({"b", "x"})) < 0)
    End Sub
End Class
