''' <summary>J13 to J16 and J30: stock on hand loads, save, clear and sales; the state file and SAVESTATE.</summary>
Public Class StockTests
    <TearDown>
    Public Sub CloseProgram()
        CloseAll()
    End Sub

    ''' <summary>Picks the grid the stock on hand buttons work with.</summary>
    Private Sub Choose(name As String)
        ' The item is chosen by its text, and it decides which grid Load, Save and Clear act on.
        Main.cbxSOH.SelectedIndex = Main.cbxSOH.Items.IndexOf(name)
    End Sub

    ''' <summary>The server's own Trader file (Trader.fdb is a link to it), where a test changes the stock.</summary>
    Private Function Ledger(server As String) As String
        ' The lowercase name differs from TraderFile's Trader.fdb, and writing here changes what
        ' the program reads through that link.
        Return server & "\Firebird\Firebird_1_5\trader.fdb"
    End Function

    Private Function Qty(grid As Telerik.WinControls.UI.RadGridView, aliasCode As String) As Object
        ' The row is found by alias code and its quantity is read. An alias not in the grid gives
        ' -1, and reading that row fails.
        Return grid.Rows(Column(grid, "PA_ALIASCODE").IndexOf(aliasCode)).Cells("PL_QTYONHAND").Value
    End Function

    <Test>
    Public Sub SohLoadsStartEndAndBothFromTheServer()
        Dim server As String = Prepare()
        Ui.Click(Main.btnSet)
        ' The change comes after Set, so the start copy still holds 12 while the end load reads
        ' the new 9.
        TraderSql(Ledger(server), "update PRODUCT_LEDGER set PL_QTYONHAND = 9 where PL_PRODUCTCODE = 'P1001'")
        Choose("SOH End")
        StringAssert.Contains("End stock on hand created.", Press(Main.btnSOHLoad))
        Assert.AreEqual(9, Qty(Main.grdSOHAfter, " 6001001000011"))
        Assert.AreEqual(12, Qty(Main.grdSOHBefore, " 6001001000011"))
        Assert.AreEqual(Main.grdSOHAfter.Rows.Count, Db("select count(*) from SOH_AFTER"))
        Choose("SOH Start")
        ' Two "Yes" answers let the start load replace the stock already loaded, and it reads the
        ' server's current 9.
        Ui.Answer("Yes", "Yes")
        StringAssert.Contains("Start stock on hand created.", Press(Main.btnSOHLoad))
        Assert.AreEqual(9, Qty(Main.grdSOHBefore, " 6001001000011"))
        Assert.AreEqual(Main.grdSOHBefore.Rows.Count, Db("select count(*) from SOH_BEFORE"))
        Choose("Both")
        ' "Both" asks twice. With "Yes" then "No" it still reports both created.
        Ui.Answer("Yes", "No")
        StringAssert.Contains("Start and end stock on hand created.", Press(Main.btnSOHLoad))
        Choose("Sales/Returns")
        ' Sales and returns cannot be loaded with this button.
        StringAssert.Contains("Sales/Returns can not be loaded.", Press(Main.btnSOHLoad))
        ' With no group the end load stops, and lets go of the end copy.
        Main.cbxShopGroup.Text = ""
        Choose("SOH End")
        Ui.Answer("Yes", "Yes")
        StringAssert.Contains("Shop group not selected.", Press(Main.btnSOHLoad))
        Assert.AreEqual(0, Attached(ShopFile("TRADEREND.FDB")))
    End Sub

    <Test>
    Public Sub StartLoadSkipsLongAliasesAndKeepsFractionalQuantities()
        Dim server As String = Prepare()
        ' A 24-character alias is kept and a 25-character one is dropped and logged, both for
        ' product P1004.
        TraderSql(Ledger(server), "insert into PRODUCT_ALIAS values ('" & New String("A"c, 24) & "', 'P1004', '', '')")
        TraderSql(Ledger(server), "insert into PRODUCT_ALIAS values ('" & New String("B"c, 25) & "', 'P1004', '', '')")
        ' The fractional 3.05 is loaded unrounded, as the check below shows.
        TraderSql(Ledger(server), "update PRODUCT_LEDGER set PL_QTYONHAND = 3.05 where PL_PRODUCTCODE = 'P1006'")
        Ui.Click(Main.btnSet)
        Dim aliases As List(Of String) = Column(Main.grdSOHBefore, "PA_ALIASCODE")
        CollectionAssert.Contains(aliases, " " & New String("A"c, 24))
        CollectionAssert.DoesNotContain(aliases, " " & New String("B"c, 25))
        ' A longer alias already in the server data is dropped the same way.
        CollectionAssert.DoesNotContain(aliases, " CARDHOLDER-DISPLAY-BOX-0001")
        StringAssert.Contains("#TraderStartLoad - Alias more than 25 characters", File.ReadAllText(ShopFile("log.txt")))
        Assert.AreEqual(3.05, Qty(Main.grdSOHBefore, " 6001006000013"))
        ' Fractions such as 2.5 and negatives such as -2 come through as they are.
        Assert.AreEqual(2.5, Qty(Main.grdSOHBefore, " 6001003000015"))
        Assert.AreEqual(-2, Qty(Main.grdSOHBefore, " CUP2"))
    End Sub

    <Test>
    Public Sub DmfShopLoadsColoursAndSizesAtStartAndEnd()
        ' With the DMF group, colour and size descriptions are loaded into both grids, not only
        ' the start grid.
        Prepare("DMF")
        Ui.Click(Main.btnSet)
        Choose("SOH End")
        Ui.Click(Main.btnSOHLoad)
        For Each grid In {Main.grdSOHBefore, Main.grdSOHAfter}
            Dim row As Integer = Column(grid, "PA_ALIASCODE").IndexOf(" 6001005000202")
            Assert.AreEqual(" Blue", grid.Rows(row).Cells("PXC_COLOUR_DESCRIPTION").Value)
            Assert.AreEqual(" Large", grid.Rows(row).Cells("PXS_SIZE_DESCRIPTION").Value)
            ' The same quantity, 1, in both grids shows the end copy was unchanged.
            Assert.AreEqual(1, grid.Rows(row).Cells("PL_QTYONHAND").Value)
        Next
    End Sub

    <Test>
    Public Sub TradingOffRefusesTheEndStock()
        Prepare()
        ' Trading is switched off before Set, so every end action below is refused.
        Main.tswTrading.Value = False
        Ui.Click(Main.btnSet)
        Choose("SOH End")
        StringAssert.Contains("not trading. Stock on hand end can not be loaded.", Press(Main.btnSOHLoad))
        StringAssert.Contains("not trading. Stock on hand end can not be saved.", Press(Main.btnSOHSave))
        Choose("Both")
        Ui.Answer("Yes", "Yes")
        ' "Both" still loads the start stock and refuses only the end.
        StringAssert.Contains("not trading. Start stock on hand loaded, end stock on hand can not be loaded.", Press(Main.btnSOHLoad))
        Assert.AreEqual(0, Main.grdSOHAfter.Rows.Count)
        ' No end copy file is made when the end load is refused.
        Assert.IsFalse(File.Exists(ShopFile("TRADEREND.FDB")))
    End Sub

    <Test>
    Public Sub SohSaveWritesTheGridsAndClearEmptiesThem()
        Prepare()
        Ui.Click(Main.btnSet)
        Choose("SOH End")
        Ui.Click(Main.btnSOHLoad)
        Choose("Both")
        Ui.Answer("Yes")
        ' "Both" saves both grids after a single "Yes".
        StringAssert.Contains("Start and end stock on hand saved.", Press(Main.btnSOHSave))
        Assert.IsTrue(Said("Save sucessfull."))
        Assert.AreEqual(Main.grdSOHAfter.Rows.Count, Db("select count(*) from SOH_AFTER"))
        ' A start save that fails (its rows were deleted meanwhile) shows the error, not success.
        Main.grdSOHBefore.Rows(0).Cells("PL_QTYONHAND").Value = 5
        Db("delete from SOH_BEFORE")
        Choose("SOH Start")
        Ui.Answer("Yes")
        Dim refused As String = Press(Main.btnSOHSave)
        StringAssert.Contains("Exception", refused)
        StringAssert.DoesNotContain("Save sucessfull.", refused)
        Ui.Answer("Yes")
        ' Clearing the start grid empties both the grid and its table.
        Ui.Click(Main.btnSOHClear)
        Assert.AreEqual(0, Main.grdSOHBefore.Rows.Count)
        Assert.AreEqual(0, Db("select count(*) from SOH_BEFORE"))
        Choose("Both")
        Ui.Answer("Yes")
        ' With "Both" chosen, Clear also empties the end grid and its table.
        Ui.Click(Main.btnSOHClear)
        Assert.AreEqual(0, Main.grdSOHAfter.Rows.Count)
        Assert.AreEqual(0, Db("select count(*) from SOH_AFTER"))
    End Sub

    <Test>
    Public Sub SalesComeFromTheFirstStartCopyAndTheChangedEndCopy()
        Dim server As String = Prepare("Cre@tivity")
        Ui.Click(Main.btnSet)
        ' Only P1001 and P1006 change on the server, so only they appear as sales or returns.
        TraderSql(Ledger(server), "update PRODUCT_LEDGER set PL_QTYONHAND = 9 where PL_PRODUCTCODE in ('P1001', 'P1006')")
        ' The answers go in order: "OK" to the start notice, "No" to the start reload, and "Yes"
        ' to load the end stock.
        Ui.Answer("OK", "No", "Yes")
        Dim said As String = Press(Main.btnSOHSales)
        StringAssert.Contains("Stock on hand start has to be loaded, due to store trading.", said)
        StringAssert.Contains("Stock on hand end not loaded. Do you want to load it now?", said)
        Dim rows = Enumerable.Range(0, Main.grdSaleReturn.Rows.Count).Select(Function(i) String.Join(",", {"PA_ALIASCODE", "PL_QTYONHAND", "SA_STATUS"}.Select(Function(c) CStr(Main.grdSaleReturn.Rows(i).Cells(c).Value)))).ToArray()
        ' Quantity is start minus end. P1001 goes from 12 to 9, giving 3, a Sale; a negative
        ' result such as -2 is a Return.
        Assert.AreEqual({" 6001001000011,3,Sale", " 6001006000013,-2,Return"}, rows)
        Assert.AreEqual(2, Db("select count(*) from SALES"))
        Dim colours As New Dictionary(Of String, Color)
        ' The dictionary keeps the last colour drawn for each status.
        AddHandler Main.grdSaleReturn.RowFormatting, Sub(s, e) colours(CStr(e.RowElement.RowInfo.Cells("SA_STATUS").Value)) = e.RowElement.BackColor
        Main.grdSaleReturn.Refresh()
        Pump()
        Assert.AreEqual(Color.LightGreen, colours("Sale"))
        Assert.AreEqual(Color.RosyBrown, colours("Return"))
    End Sub

    <Test>
    Public Sub StateIsSavedToTheDaysFileAndLoadedFromSaveState()
        Ui.Start()
        Ui.Click(Main.mnuFileSaveState)
        Pump()
        ' Before Set there is nothing to save, and the menu only warns.
        Assert.IsTrue(Said("State can only be saved once you have clicked the 'Set' button"))
        ' Nothing was saved, so the count still counts as not validated.
        StringAssert.Contains("Data not validated.", Press(Main.btnDelete))
        Ui.Click(Main.mnuFileLoadState)
        Pump()
        Assert.IsTrue(Said("No saved state found."))
        Prepare()
        Ui.Click(Main.btnSet)
        Ui.Click(Main.mnuFileSaveState)
        Dim shop As String = Main.cbxShopName.Text
        ' The file name is the shop name, "state", the date and ".txt", with slashes removed from
        ' the whole name.
        Dim lines As String() = File.ReadAllLines(ShopFile(shop & Replace("state" & Date.Now.Date & ".txt", "/", "")))
        ' The lines alternate as a heading line then its value: group, shop, zone count and bin
        ' count.
        Assert.AreEqual({"#Shop Group", "ART", "#Shop Name", shop, "#Zone", "1", "#Bin", "5", "#Staff Start"}, lines.Take(9).ToArray())
        Dim start As Integer = Array.IndexOf(lines, "#SOHStart")
        ' Each start row is written as comma-joined values. The alias keeps its leading space.
        Assert.AreEqual("P1001,Coffee mug,12.5,No Colour,No Size, 6001001000011,12", lines(start + 1))
        ' Right after the start rows, "#SOHStop" is followed by "Empty", since the end grid was
        ' never loaded.
        Assert.AreEqual({"#SOHStop", "Empty"}, lines.Skip(start + 1 + Main.grdSOHBefore.Rows.Count).Take(2).ToArray())
        Main.txtZoneQty.Text = "2"
        Main.txtBinQty.Text = "9"
        ' Saving again overwrites the day's file with zones 2 and bins 9.
        Ui.Click(Main.mnuFileSaveState)
        Main.txtZoneQty.Text = "7"
        Main.txtBinQty.Text = "7"
        ' The boxes were changed to 7 after saving, so loading must put back the saved 2 and 9.
        Ui.Click(Main.mnuFileLoadState)
        Pump()
        Assert.IsTrue(Said("State loaded."))
        Assert.AreEqual("2", Main.txtZoneQty.Text)
        Assert.AreEqual("9", Main.txtBinQty.Text)
    End Sub
End Class
