Imports Telerik.WinControls.UI

''' <summary>A stocktake begun as the control window begins it, and scanner downloads counted into it.</summary>
Public Module Counting
    ''' <summary>Set for a new shop of the group (named after its new server, so its day folder is new), one zone per "from-to" range of bins; the download panel shown.</summary>
    Public Function Begin(ranges As String, Optional group As String = "DMF") As String
        ' Ranges are split on single spaces, one zone per entry, each "from-to". For example, "1-2
        ' 3-4" gives two zones. An empty entry from a doubled space has no "-", so the
        ' Split(...)(1) calls below would throw.
        Dim zones() As String = ranges.Split(" "c)
        Ui.Start()
        ' The shop name is the last folder above the server path: GetDirectoryName drops the final
        ' segment and GetFileName keeps the one before it. For example, "/a/b/c" gives "b".
        ' Because each call makes a new server, each stocktake gets its own shop.
        Dim server As String = NewServer(), name As String = Path.GetFileName(Path.GetDirectoryName(server))
        ' The shop row must exist before Pick is handed its name.
        Main.SHOPDETAILSTableAdapter.Insert(1, name, server, "", "", "1", 1, "")
        Pick(group, name)
        Main.tswRemote.Value = False
        Main.txtZoneQty.Text = CStr(zones.Length)
        ' The total bin count is the upper bound of the last range, so ranges must be given in
        ' ascending order. For example, "1-2 3-4" gives "4".
        Main.txtBinQty.Text = zones.Last().Split("-"c)(1)
        ' Opening the zone editor after the zone count is set makes DocZone hold the txtZoneFrom1
        ' to txtZoneFromN boxes looked up by name below. The loop counts from 1 for those names
        ' and from 0 for the array.
        Ui.Click(Main.btnZones)
        For i = 1 To zones.Length
            Main.DocZone.Controls("txtZoneFrom" & i).Text = zones(i - 1).Split("-"c)(0)
            Main.DocZone.Controls("txtZoneTo" & i).Text = zones(i - 1).Split("-"c)(1)
        Next
        Ui.Click(Main.DocZone.Controls("btnZoneDone"))
        ' Set comes after the zones are done. Only then is the download panel opened for scanner
        ' lines.
        Press(Main.btnSet)
        Ui.Click(Main.btnStatusDownload)
        ' The server path is returned so callers can reach that shop's own files, such as its
        ' trader database.
        Return server
    End Function

    ''' <summary>Puts the lines in the download panel and clicks Transfer, answering the save question.</summary>
    Public Sub Transfer(save As String, ParamArray lines() As String)
        ' Lines are joined with a bare LF, as a scanner download pastes in.
        Download.rtxtDownload.Text = String.Join(vbLf, lines)
        ' Messages is cleared first so Said checks after the transfer see only what this transfer
        ' showed.
        Messages.Clear()
        ' The answer is queued before the click because the save question is asked while the click
        ' runs.
        Ui.Answer(save)
        Ui.Click(Download.btnTransfer)
        ' Pump lets the events raised by the transfer finish before the caller asserts.
        Pump()
    End Sub

    ''' <summary>Clicks a button, answering its questions in turn; returns the messages it showed.</summary>
    Public Function PressAnswering(button As Control, ParamArray answers() As String) As String
        ' Answers are queued in the order the button's questions will be asked, then consumed one
        ' per question.
        Ui.Answer(answers)
        Return Press(button)
    End Function

    ''' <summary>Bins 1 to 4 in one zone, the lines transferred, validated and finalised; returns the shop's server.</summary>
    Public Function Finalised(ParamArray lines() As String) As String
        Dim server As String = Begin("1-4")
        ' Answering "No" to the save question keeps download0.txt from being written. Validate
        ' must come before Finalise, which refuses an unvalidated count.
        Transfer("No", lines)
        Press(Main.btnValidate)
        Press(Main.btnFinalise)
        Return server
    End Function

    ''' <summary>The colour each place the text stands in the download panel is marked with.</summary>
    Public Function Marks(text As String) As List(Of Color)
        ' The search runs over box.Text, so positions are character offsets that the rich text
        ' box's Select accepts.
        Dim box = Download.rtxtDownload, found As New List(Of Color), at As Integer = box.Text.IndexOf(text)
        While at >= 0
            ' Selecting each match is how its back colour is read. This leaves the last match
            ' selected.
            box.Select(at, text.Length)
            found.Add(box.SelectionBackColor)
            ' The next search starts one past the last hit, so overlapping matches are counted
            ' too. The loop ends only when IndexOf finds nothing, so the text must not be empty.
            at = box.Text.IndexOf(text, at + 1)
        End While
        Return found
    End Function

    ''' <summary>A column of a table as text, row by row.</summary>
    Public Function Values(table As DataTable, column As String) As List(Of String)
        ' CStr on a DBNull cell throws, so the column must have no nulls.
        Return table.Rows.Cast(Of DataRow)().Select(Function(r) CStr(r(column))).ToList()
    End Function

    ''' <summary>The colour the grid paints a column's cell with in each data row shown, by the row's value in keyColumn.</summary>
    Public Function Painted(grid As RadGridView, column As String, keyColumn As String) As Dictionary(Of String, Color)
        ' The grid is read through the one DataGridView among its child controls. Single throws if
        ' there is none or more than one.
        Dim view As DataGridView = grid.Controls.OfType(Of DataGridView)().Single()
        Dim c As Integer = grid.Columns(column).Index, k As Integer = grid.Columns(keyColumn).Index
        Dim result As New Dictionary(Of String, Color)
        ' The handler records the back colour only for the chosen column. It keys it by the same
        ' row's keyColumn value, so a later row with an equal key overwrites an earlier one.
        Dim record As DataGridViewCellFormattingEventHandler = Sub(s, e) If e.ColumnIndex = c Then result(Convert.ToString(view(k, e.RowIndex).Value)) = e.CellStyle.BackColor
        AddHandler view.CellFormatting, record
        For i = 0 To view.RowCount - 1
            ' Reading FormattedValue raises CellFormatting for that cell, which is what runs the
            ' handler for every row.
            Dim shown As Object = view(c, i).FormattedValue
        Next
        ' The handler is removed so later repaints do not keep writing into the returned
        ' dictionary.
        RemoveHandler view.CellFormatting, record
        ' Rows whose key is empty or null, such as the grid's new row, all land under "" and are
        ' dropped.
        result.Remove("")
        Return result
    End Function
End Module

''' <summary>J17 to J24: scanner transfer, validation and the pre-count document.</summary>
Public Class CountTests
    <TearDown>
    Public Sub CloseProgram()
        ' Every test starts from a fresh program, so the windows are closed after each one.
        CloseAll()
    End Sub

    <Test>
    Public Sub TransferPutsEachProductUnderItsBinAndSavesTheDownload()
        Begin("1-4")
        ' A bin line gives the bin's expected quantity, and the product lines after it belong to
        ' that bin until the next bin line. Here BIN000001 expects 3 and holds 2 + 1, and
        ' BIN000002 expects 1 and holds 1.
        Transfer("Yes", "BIN000001,3", "6001001000011,2", "6001002000018,1", "BIN000002,1", "6001006000013,1")
        Assert.IsTrue(Said("Do you want to save the download screen"))
        Assert.AreEqual({"BIN000001", "BIN000001", "BIN000002"}, Column(Main.grdPreCount, "ZN_BINCODE"))
        Assert.AreEqual({"6001001000011", "6001002000018", "6001006000013"}, Column(Main.grdPreCount, "ZN_PRODUCTCODE"))
        Assert.AreEqual({"2", "1", "1"}, Column(Main.grdPreCount, "ZN_PRODUCTQTY"))
        ' Every product row carries its bin's expected quantity, not its own count.
        Assert.AreEqual({"3", "3", "1"}, Column(Main.grdPreCount, "ZN_BINQTY"))
        Assert.AreEqual({"1", "0", "0"}, Column(Main.grdPreCount, "ZN_STATUS"))
        Assert.AreEqual({"1", "1", "1"}, Column(Main.grdPreCount, "ZN_ZONECODE"))
        ' Of the four bins set by Begin, only the two scanned bins are marked done.
        Assert.AreEqual({"1", "1", "0", "0"}, Values(Main.BINSTableAdapter.GetData(), "BN_DONE"))
        ' The saved file starts with a "#Download" header and stores the lines with CRLF, although
        ' the panel held them with LF.
        Assert.AreEqual("#Download" & Environment.NewLine & "BIN000001,3" & vbCrLf & "6001001000011,2" & vbCrLf & "6001002000018,1" & vbCrLf & "BIN000002,1" & vbCrLf & "6001006000013,1",
                        File.ReadAllText(ShopFile("download0.txt")))
        ' A successful transfer empties the download panel.
        Assert.AreEqual("", Download.rtxtDownload.Text)
    End Sub

    <Test>
    Public Sub TransferStopsAtTheBadLineWithItsMessageAndTakesTheCorrectedDownload()
        Begin("1-4")
        ' The bin total is changed after Set was pressed. BIN000004 is therefore over the total of
        ' 3, while BIN000009 gets its own message below.
        Main.txtBinQty.Text = "3"
        ' In each case the last line is the faulty one, paired with the message expected for it.
        Dim cases = {({"BIN000001,3", "6001001000011"}, "Comma missing or empty line"),
                     ({"BIN000001,3", "6001001000011,2;"}, "Special character found"),
                     ({"BIM000001,3"}, "Bin spelling problem"),
                     ({"BIN000001,3", "6001001000011,6001001000011"}, "Quantity contains code"),
                     ({"BIN000001,3", "D1234,1"}, "Bin code expected"),
                     ({"BIN0000011,3"}, "Bin number is too long"),
                     ({"BIN00001,3"}, "Bin number is too short"),
                     ({"BIN000001,3", "6001001000011,2", "BIN000001,1"}, "Duplicate bin"),
                     ({"BIN000004,1"}, "Bin number is greater than total bins"),
                     ({"BIN000009,1"}, "Bin number does not exist"),
                     ({"BIN000001,3", "6001001000011,two"}, "Quantity is not a number")}
        ' Each case overwrites the panel, so the failures do not pile up.
        For Each c In cases
            Transfer("Yes", c.Item1)
            Dim bad As String = c.Item1.Last()
            ' The message repeats the bad line, then CRLF, then the reason.
            Assert.IsTrue(Said(bad & vbCrLf & c.Item2), c.Item2)
            ' A duplicate bin marks both occurrences red instead of selecting one line. Every
            ' other fault selects the bad line.
            If c.Item2 <> "Duplicate bin" Then Assert.AreEqual(bad, Download.rtxtDownload.SelectedText, c.Item2) Else Assert.AreEqual({Color.Red, Color.Red}, Marks("BIN000001"))
            ' A rejected transfer leaves the panel text as typed so it can be corrected.
            Assert.AreEqual(String.Join(vbLf, c.Item1), Download.rtxtDownload.Text)
            ' Nothing from a rejected download is stored: no zone rows, no saved file, and
            ' Transfer stays enabled.
            Assert.AreEqual(0, Main.ZONESTableAdapter.GetData().Rows.Count, c.Item2)
            Assert.IsFalse(File.Exists(ShopFile("download0.txt")), c.Item2)
            Assert.IsTrue(Download.btnTransfer.Enabled)
        Next
        ' After all the failures, a corrected download is taken normally.
        Transfer("No", "BIN000001,3", "6001001000011,3")
        Assert.AreEqual({"6001001000011"}, Column(Main.grdPreCount, "ZN_PRODUCTCODE"))
    End Sub

    <Test>
    Public Sub TransferTakesCodesAsTheShopGroupScansThem()
        Begin("1-4", "ART")
        ' Under this group, "1234" is not taken as a product code.
        Transfer("No", "BIN000001,5", "1234,1")
        Assert.IsTrue(Said("1234,1" & vbCrLf & "Bin code expected"))
        Transfer("No", "BIN000001,5", "6001001000011,1", "ABCDEFGHIJ,1", "1234CO5678,1", "UE-12345678,1", "1234567,1")
        ' Codes are stored as this group keeps them. For example, ABCDEFGHIJ is stored as ABCDEFG
        ' and 1234CO5678 as 1234, while other codes stay whole.
        Assert.AreEqual({"6001001000011", "ABCDEFG", "1234", "UE-12345678", "1234567"}, Column(Main.grdPreCount, "ZN_PRODUCTCODE"))
        ' A second Begin in the same test starts another new shop, here for a group whose name
        ' holds a special character.
        Begin("1-4", "Cre@tivity")
        Transfer("No", "BIN000001,5", "6001001000011,1", "0123,1")
        Assert.IsFalse(Said("Shop group incorrect"))
        Assert.IsTrue(Said("0123,1" & vbCrLf & "Bin code expected"))
    End Sub

    <Test>
    Public Sub SearchMarksEveryMatch()
        Begin("1-4")
        Download.rtxtDownload.Text = "BIN000001,3" & vbLf & "6001001000011,2" & vbLf & "BIN000002,1" & vbLf & "6001001000011,1"
        Download.txtSearch.Text = "6001001000011"
        Ui.Click(Download.btnSearch)
        ' Search marks every match green.
        Assert.AreEqual({Color.Green, Color.Green}, Marks("6001001000011"))
        ' Text that was not searched for is not marked green.
        Assert.AreNotEqual(Color.Green, Marks("BIN000002").Single())
        Download.txtSearch.Text = "BIN000001"
        Ui.Click(Download.btnSearch)
        Assert.AreEqual({Color.Green}, Marks("BIN000001"))
        ' A new search clears the marks of the previous one.
        Assert.AreNotEqual(Color.Green, Marks("6001001000011").First())
        Download.txtSearch.Text = ""
        ' Press returns the message shown, prefixed with its kind. An empty search string is
        ' refused.
        Assert.AreEqual("Error: Nothing to search. Please input search string.", Press(Download.btnSearch))
    End Sub

    <Test>
    Public Sub ValidateFlagsAliensAndBinsOverAndUnderWithCaptionsAndColours()
        Begin("1-4")
        ' BIN000001 expects 3 and holds 2 + 1 (XYZ is an alien but still counts). BIN000002
        ' expects 2 and holds 5, so it is over. BIN000003 expects 4 and holds 1, so it is under.
        Transfer("No", "BIN000001,3", "6001001000011,2", "XYZ,1", "BIN000002,2", "6001006000013,5", "BIN000003,4", "6001002000018,1")
        Dim groups As List(Of String) = Captions(Main.grdPreCount, Sub() Press(Main.btnValidate))
        Assert.AreEqual({"1", "1", "1"}, {Main.txtSummaryAlien.Text, Main.txtSummaryOver.Text, Main.txtSummaryUnder.Text})
        ' The bin delete list holds only the bins whose count is off.
        Assert.AreEqual({"BIN000002", "BIN000003"}, Main.cbxBinDel.Items.Select(Function(i) i.Text))
        Assert.AreEqual({"0", "1", "0", "0"}, Column(Main.grdPreCount, "ZN_ALIEN"))
        ' The quantity state is 0 for a bin that balances, 1 for over and 2 for under.
        Assert.AreEqual({"0", "0", "1", "2"}, Column(Main.grdPreCount, "ZN_QTYSTATE"))
        ' Each group caption is "bin : expected - counted ... in N rows". For example, BIN000002
        ' gives "2 - 5" from one row.
        Assert.AreEqual({"BIN000001 : 3 - 3 items where scanned in 2 rows.", "BIN000002 : 2 - 5 items where scanned in 1 row.", "BIN000003 : 4 - 1 items where scanned in 1 row."},
                        groups)
        ' Cell colours are read on the product quantity column, keyed by product code, so each
        ' colour ties to one scanned product.
        Dim colours = Painted(Main.grdPreCount, "ZN_PRODUCTQTY", "ZN_PRODUCTCODE")
        Assert.AreEqual(Color.LightSlateGray, colours("XYZ"))
        Assert.AreEqual(Color.LightSalmon, colours("6001006000013"))
        Assert.AreEqual(Color.LightPink, colours("6001002000018"))
        ' A product in a balancing bin gets none of the three warning colours.
        CollectionAssert.DoesNotContain({Color.LightSlateGray, Color.LightSalmon, Color.LightPink}, colours("6001001000011"))
    End Sub

    <Test>
    Public Sub EditingABinQuantityCarriesItToTheBinsOtherRowsWhenAsked()
        Begin("1-4")
        Transfer("No", "BIN000001,3", "6001001000011,2", "6001002000018,1", "BIN000002,1", "6001006000013,1")
        Messages.Clear()
        Ui.Answer("Yes")
        ' Setting a cell's value from code raises the same edit handling as typing, and the queued
        ' "Yes" spreads 4 to both BIN000001 rows.
        Main.grdPreCount.Rows(0).Cells("ZN_BINQTY").Value = "4"
        Pump()
        Assert.IsTrue(Said("Modify all corresponding bin codes?"))
        Assert.AreEqual({"4", "4", "1"}, Column(Main.grdPreCount, "ZN_BINQTY"))
        Ui.Answer("No")
        ' Answering "No" changes only the edited row, so one bin can hold two different expected
        ' quantities.
        Main.grdPreCount.Rows(1).Cells("ZN_BINQTY").Value = "5"
        Pump()
        Assert.AreEqual({"4", "5", "1"}, Column(Main.grdPreCount, "ZN_BINQTY"))
        Ui.Answer("No")
        Dim view As DataGridView = Main.grdPreCount.Controls.OfType(Of DataGridView)().Single()
        ' The last grid row is emptied through typing. That empty value is only reported and set
        ' to 0 when Validate runs.
        Type(Main.grdPreCount, view.RowCount - 1, "ZN_BINQTY", "")
        StringAssert.Contains("The last edited bin quantity was nothing I changed it to 0", Press(Main.btnValidate))
        Assert.AreEqual({"4", "5", "0"}, Column(Main.grdPreCount, "ZN_BINQTY"))
        ' On the validated grid, grouped by bin, an emptied quantity asks twice, is set to 0 once and stays 0.
        Messages.Clear()
        Ui.Answer("No", "No")
        ' After validation the grid is grouped by bin and rows may be reordered, so the row is
        ' found by product code instead of by position.
        Type(Main.grdPreCount, Enumerable.Range(0, view.RowCount).First(Function(i) CStr(view("ZN_PRODUCTCODE", i).Value) = "6001002000018"), "ZN_BINQTY", "")
        Pump()
        Assert.AreEqual({"Question: Modify all corresponding bin codes?", "Question: Modify all corresponding bin codes?", "Information: The last edited bin quantity was nothing I changed it to 0"}, Messages)
        Press(Main.btnValidate)
        ' The stored rows end as 4 for the first row, 0 for the row emptied after validation (it
        ' held 5) and 0 for the one emptied before.
        Assert.AreEqual({"4", "0", "0"}, Values(Main.ZONESTableAdapter.GetData(), "ZN_BINQTY"))
    End Sub

    <Test>
    Public Sub SaveKeepsThePreCountEditsAndClearEmptiesIt()
        Begin("1-4")
        Transfer("No", "BIN000001,3", "6001001000011,2", "XYZ,1")
        ' The grid edit changes only the first row's quantity from 2 to 7. Save writes it to the
        ' zones table.
        Main.grdPreCount.Rows(0).Cells("ZN_PRODUCTQTY").Value = "7"
        Assert.AreEqual("Information: Save Successful", Press(Main.btnPreCountSave))
        Assert.AreEqual({"7", "1"}, Values(Main.ZONESTableAdapter.GetData(), "ZN_PRODUCTQTY"))
        ' Clear empties both the table and the grid and resets all four summary counts to 0.
        Press(Main.btnPreCountClear)
        Assert.AreEqual(0, Main.ZONESTableAdapter.GetData().Rows.Count)
        Assert.AreEqual(0, Main.grdPreCount.RowCount)
        Assert.AreEqual({"0", "0", "0", "0"}, {Main.txtSummaryAlien.Text, Main.txtSummaryMisBin.Text, Main.txtSummaryOver.Text, Main.txtSummaryUnder.Text})
    End Sub

    <Test>
    Public Sub NextAlienOverAndUnderSelectTheirRowsInTurn()
        Begin("1-4")
        ' The first row is an alien in an over bin; once that bin is deleted, an under bin is first.
        Transfer("No", "BIN000001,1", "XYZ,1", "6001001000011,2", "BIN000002,9", "6001006000013,5", "6001002000018,1", "BIN000003,1", "ABC,1")
        Press(Main.btnValidate)
        Dim current = Function() CStr(Main.grdPreCount.CurrentRow.Cells("ZN_PRODUCTCODE").Value)
        ' ToArray runs the presses now, in order. A lazy Select would press only when the result
        ' is read.
        Dim visit = Function(button As Control, times As Integer) Enumerable.Range(1, times).Select(Function(i)
                                                                                                         Press(button)
                                                                                                         Return current()
                                                                                                     End Function).ToArray()
        ' Next alien does not wrap: after the last alien, a further press stays on it.
        Assert.AreEqual({"XYZ", "ABC", "ABC"}, visit(Main.btnAlienNext, 3))
        Assert.AreEqual({"XYZ", "6001001000011"}, visit(Main.btnQtyOver, 2))
        Main.cbxBinDel.Text = "BIN000001"
        ' Deleting BIN000001 takes alien XYZ with it, so ABC is the only alien left.
        PressAnswering(Main.btnDelete, "Yes")
        Assert.AreEqual({"6001006000013", "6001002000018"}, visit(Main.btnQtyUnder, 2))
        Assert.AreEqual({"ABC"}, visit(Main.btnAlienNext, 1))
    End Sub

    <Test>
    Public Sub DeleteABinAndDeleteTheAliensIntoTheAlienFile()
        Begin("1-4")
        Transfer("No", "BIN000001,3", "6001001000011,2", "XYZ,1", "BIN000002,2", "6001006000013,5")
        ' Delete refuses until the count is validated.
        Assert.AreEqual("Error: Data not validated. Please validate before deleting", Press(Main.btnDelete))
        Press(Main.btnValidate)
        Main.cbxBinDel.Text = "BIN000002"
        StringAssert.StartsWith("Question: Are you sure you want to delete BIN000002 ?", PressAnswering(Main.btnDelete, "Yes"))
        Assert.AreEqual({"BIN000001", "BIN000001"}, Column(Main.grdPreCount, "ZN_BINCODE"))
        ' Once BIN000002 is gone, BIN000001 balances (2 + 1 against 3), so no bin is left to
        ' delete.
        Assert.AreEqual(0, Main.cbxBinDel.Items.Count)
        ' Answering "No" to removing aliens leads to a reminder to validate, answered "OK".
        Assert.AreEqual("Question: Do you want to save and remove the alien codes? | Information: Please validate before clicking final", PressAnswering(Main.btnDelAlien, "No", "OK"))
        PressAnswering(Main.btnDelAlien, "Yes", "Yes", "Yes")
        Assert.AreEqual({"6001001000011"}, Column(Main.grdPreCount, "ZN_PRODUCTCODE"))
        ' Removing the alien lowers the bin's expected quantity by its count: 3 - 1 = 2.
        Assert.AreEqual({"2"}, Column(Main.grdPreCount, "ZN_BINQTY"))
        ' The alien file starts with an empty line, then the alien's bin line and the alien line.
        Assert.AreEqual({"", "BIN000001,3", "XYZ,1"}, File.ReadAllLines(ShopFile("alien0.txt")))
    End Sub

    <Test>
    Public Sub MissingBinsShowTheirZone()
        Begin("1-2 3-4")
        ' Before any transfer, every set bin counts as missing.
        Assert.AreEqual({"BIN000001", "BIN000002", "BIN000003", "BIN000004"}, Main.cbxSummaryMisBin.Items.Select(Function(i) i.Text))
        Assert.AreEqual("4", Main.txtSummaryMisBin.Text)
        Main.cbxSummaryMisBin.SelectedIndex = 2
        ' The third bin, BIN000003, lies in the second range, so its zone is 2.
        Assert.AreEqual("2", Main.txtSummaryZoneLoc.Text)
        Main.cbxSummaryMisBin.SelectedIndex = 1
        Assert.AreEqual("1", Main.txtSummaryZoneLoc.Text)
    End Sub

    <Test>
    Public Sub FinaliseMergesIntoFinalMarksTheBinsAndClearsTheZones()
        ' BIN000003 expects 5 and holds 5, so the count finalises with bins 1 and 3 balanced.
        Finalised("BIN000001,3", "6001001000011,2", "6001002000018,1", "BIN000003,5", "6001006000013,5")
        Assert.AreEqual({"BIN000001", "BIN000001", "BIN000003"}, Column(Main.grdFinal, "FN_BINCODE"))
        Assert.AreEqual({"6001001000011", "6001002000018", "6001006000013"}, Column(Main.grdFinal, "FN_PRODUCTCODE"))
        Assert.AreEqual({"2", "1", "5"}, Column(Main.grdFinal, "FN_PRODUCTQTY"))
        Assert.AreEqual({"1", "1", "1"}, Column(Main.grdFinal, "FN_DONE"))
        ' Finalise marks the counted bins done and leaves bins 2 and 4 open. Those two then make
        ' up the missing list.
        Assert.AreEqual({"1", "0", "1", "0"}, Values(Main.BINSTableAdapter.GetData(), "BN_DONE"))
        Assert.AreEqual({"BIN000002", "BIN000004"}, Main.cbxSummaryMisBin.Items.Select(Function(i) i.Text))
        Assert.AreEqual("2", Main.txtSummaryMisBin.Text)
        Assert.AreEqual(0, Main.ZONESTableAdapter.GetData().Rows.Count)
        ' The precount file, like the alien file, starts with an empty line.
        Assert.AreEqual({"", "BIN000001,3", "6001001000011,2", "6001002000018,1", "BIN000003,5", "6001006000013,5"}, File.ReadAllLines(ShopFile("precount0.txt")))
    End Sub

    <Test>
    Public Sub FinaliseWaitsForAValidatedCleanCount()
        Begin("1-4")
        ' BIN000001 expects 3 and holds 4 with the alien. BIN000002 expects 0, which stays a zero
        ' bin value after the alien is removed.
        Transfer("No", "BIN000001,3", "6001001000011,3", "XYZ,1", "BIN000002,0", "6001006000013,1")
        ' Finalise checks in order: validated, then aliens cleared, then zero bins, then over
        ' quantities.
        StringAssert.StartsWith("Error: Data not validated.", Press(Main.btnFinalise))
        Press(Main.btnValidate)
        StringAssert.StartsWith("Information: Not all aliens have been cleared.", Press(Main.btnFinalise))
        PressAnswering(Main.btnDelAlien, "Yes", "Yes", "Yes")
        Press(Main.btnValidate)
        StringAssert.StartsWith("Error: Zero bin values found", Press(Main.btnFinalise))
        ' A start stock load after the refusal fills its own bar from 0: no row is reported.
        Dim said As String = PressAnswering(Main.btnSOHSales, "OK", "No", "No")
        StringAssert.Contains("Stock on hand end not loaded", said)
        StringAssert.DoesNotContain("Errors where detected", said)
        ' BIN000003 expects 1 and holds 6, which trips the limit on over quantities.
        Transfer("No", "BIN000003,1", "6001001000011,2", "6001002000018,2", "6001006000013,2")
        Press(Main.btnValidate)
        StringAssert.StartsWith("Error: Over quantities more than 2.", Press(Main.btnFinalise))
        ' None of the refusals writes to the final table.
        Assert.AreEqual(0, Main.FINALTableAdapter.GetData().Rows.Count)
    End Sub
End Class
