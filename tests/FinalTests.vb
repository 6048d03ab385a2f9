Imports Telerik.WinControls.UI
Imports Telerik.WinControls.UI.Docking

''' <summary>J25 to J29: the final count, its export and sales, the variance and the reports.</summary>
Public Class FinalTests
    ''' <summary>Two bins counted: 6001001000011 in both (2 and 4), 6001002000018 once.</summary>
    Private Shared ReadOnly Count As String() = {"BIN000001,3", "6001001000011,2", "6001002000018,1", "BIN000002,4", "6001001000011,4"}

    <TearDown>
    Public Sub CloseProgram()
        CloseAll()
    End Sub

    <Test>
    Public Sub ExportWritesTheStockFileSummedPerProductAndCopiesIt()
        Finalised(Count)
        ' A code that ends in another code, with the same quantity, keeps its own total.
        Main.grdFinal.Rows(1).Cells("FN_PRODUCTCODE").Value = "96001001000011"
        Main.grdFinal.Rows(1).Cells("FN_PRODUCTQTY").Value = "2"
        Dim shopPc As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(shopPc)
        StringAssert.StartsWith("Question: Do you want to transfer the export file to the shop pc? | Select the remote stocktake folder",
                                PressAnswering(Main.btnFinalExport, "Yes", Path.Combine(shopPc, "stkcount.txt")))
        ' 6001001000011 sums 2 + 4 = 6 across both bins.
        Assert.AreEqual({"6001001000011,6", "96001001000011,2"}, File.ReadAllLines(ShopFile("stkcount.txt")))
        Assert.AreEqual(File.ReadAllText(ShopFile("stkcount.txt")), File.ReadAllText(Path.Combine(shopPc, "stkcount.txt")))
        Dim csv As String() = File.ReadAllLines(ShopFile("stockcsv.csv"))
        Assert.AreEqual("""Zone"",""Bin Code"",""Bin Qty"",""Product Code"",""Product Qty"",""Status"",""Done"",""Alien"",""ID"",""Qty State""", csv(0))
        ' Row 3 of the CSV is the third final row, BIN000002, with the header as row 0. It carries
        ' ID 3 and an empty quantity state.
        Assert.AreEqual("""1"",""BIN000002"",""4"",""6001001000011"",""4"",""1"",""1"",""0"",""3"",""""", csv(3))
        Assert.AreEqual("Ready.", Main.lblStatusInfo.Text)
    End Sub

    <Test>
    Public Sub ExportOfAnEmptyFinalSaysSoAndWritesNoStockFile()
        Begin("1-4")
        Assert.AreEqual("Error: No data to export.", Press(Main.btnFinalExport))
        ' With nothing to export, no stock file is written and the status shows the file as not
        ' found.
        Assert.IsFalse(File.Exists(ShopFile("stkcount.txt")))
        Assert.AreEqual("File not found.", Main.lblStatusInfo.Text)
    End Sub

    <Test>
    Public Sub FinalSalesTakeTheSalesMadeDuringTheCountOffTheFinal()
        Dim server As String = Finalised(Count)
        ' 2 of P1001 sold (12 to 10), 2 of P1002 taken back (-2 to 0).
        Shop.TraderSql(TraderFile(server), "update PRODUCT_LEDGER set PL_QTYONHAND = PL_QTYONHAND + iif(PL_PRODUCTCODE = 'P1001', -2, 2) where PL_PRODUCTCODE in ('P1001', 'P1002')")
        PressAnswering(Main.btnSOHSales, "OK", "No", "Yes")
        ' The sale and the return found from the ledger change are listed by alias code.
        Assert.AreEqual({" 6001001000011", " CUP2", " 6001002000018"}, Column(Main.grdSaleReturn, "PA_ALIASCODE"))
        Assert.AreEqual({"Sale", "Return", "Return"}, Column(Main.grdSaleReturn, "SA_STATUS"))
        Press(Main.btnFinalSales)
        ' The sale comes off the first row of its product (2 - 2 = 0). The return of 2 is added to
        ' 6001002000018 (1 + 2 = 3). The second 6001001000011 row keeps 4.
        Assert.AreEqual({"0", "3", "4"}, Column(Main.grdFinal, "FN_PRODUCTQTY"))
        ' The sales change is saved to the final table as well as shown.
        Assert.AreEqual({"0", "3", "4"}, Values(Main.FINALTableAdapter.GetData(), "FN_PRODUCTQTY"))
        Main.tswTrading.Value = False
        ' Sales are refused once the shop is set as not trading.
        Assert.AreEqual("Information: " & Main.cbxShopName.Text & " not trading. Sales can not be calculated.", Press(Main.btnFinalSales))
    End Sub

    <Test>
    Public Sub EditingAFinalCellSavesItsRow()
        Finalised(Count)
        Main.grdFinal.Rows(1).Cells("FN_PRODUCTQTY").Value = "9"
        ' An edit to a final cell is stored at once, with no Save press.
        Assert.AreEqual({"2", "9", "4"}, Values(Main.FINALTableAdapter.GetData(), "FN_PRODUCTQTY"))
    End Sub

    <Test>
    Public Sub DeleteAFinalBinAndRefreshTheBinList()
        Finalised(Count)
        Assert.AreEqual("Error: Please select a bin number before deleting", Press(Main.btnDeleteFin))
        Press(Main.btnRefreshFin)
        ' Refresh lists one entry per final row, so a bin with two rows appears twice.
        Assert.AreEqual({"BIN000001", "BIN000001", "BIN000002"}, Main.cbxBinDelFin.Items.Select(Function(i) i.Text))
        Main.cbxBinDelFin.Text = "BIN000001"
        Assert.AreEqual("Question: Are you sure you want to delete BIN000001 ?", PressAnswering(Main.btnDeleteFin, "Yes"))
        ' Deleting a bin removes all its rows from the table, the grid and the list.
        Assert.AreEqual({"BIN000002"}, Values(Main.FINALTableAdapter.GetData(), "FN_BINCODE"))
        Assert.AreEqual({"BIN000002"}, Column(Main.grdFinal, "FN_BINCODE"))
        Assert.AreEqual({"BIN000002"}, Main.cbxBinDelFin.Items.Select(Function(i) i.Text))
    End Sub

    <Test>
    Public Sub VarianceComparesTheCountWithTheStockOnHandInGroupsWithTotals()
        Dim server As String = Finalised(Count)
        Shop.TraderSql(TraderFile(server), "update PRODUCT_LEDGER set PL_QTYONHAND = 10 where PL_PRODUCTCODE = 'P1001'")
        Main.tswTrading.Value = False
        Dim groups As List(Of String) = Captions(Main.grdVariance, Sub() Press(Main.btnVarLoad))
        ' Start stock: 12 of 6001001000011 at R12.50 counted 6, -2 of 6001002000018 at R3.00 counted 1.
        Assert.AreEqual("-3", Main.txtUnitTot.Text)
        StringAssert.EndsWith("R 66", Main.txtCostTot.Text)
        Assert.AreEqual({"P1001: Item Count:1", "P1002: Item Count:2", "P1003: Item Count:1", "P1005: Item Count:4", "P1006: Item Count:1", "P1007: Item Count:1", "P1011: Item Count:1"},
                        groups)
        ' Grouped loading turns on the grid's totals row.
        Assert.IsTrue(Main.grdVariance.MasterTemplate.ShowTotals)
        Main.tswTrading.Value = True
        Press(Main.btnVarLoad)
        ' End stock, as the shop trades: 10 of 6001001000011.
        Assert.AreEqual("-1", Main.txtUnitTot.Text)
        Assert.AreEqual({"10", "-2", "-2"}, Column(Main.grdVariance, "VR_PL_QTYONHAND").Take(3))
    End Sub

    <Test>
    Public Sub VarianceGroupsExpandsExportsAndClears()
        Finalised(Count)
        Main.tswTrading.Value = False
        Press(Main.btnVarLoad)
        PressAnswering(Main.btnVarExport, "Yes")
        ' The export is XML spreadsheet text, so it can be read and searched as a string.
        Dim sheet As String = File.ReadAllText(ShopFile("variance.xlsx"))
        StringAssert.Contains("<ss:Data ss:Type=""String"">P1002: Item Count:2</ss:Data>", sheet)
        StringAssert.Contains("<ss:Data ss:Type=""String"">-3</ss:Data>", sheet)
        StringAssert.Contains(">-R66,00<", sheet)
        Press(Main.btnGroup)
        ' The Group button switches its caption between Group and Ungroup as it toggles grouping.
        Assert.AreEqual("Ungroup", Main.btnGroup.Text)
        Press(Main.btnGroup)
        Assert.AreEqual({"Group", "0"}, {Main.btnGroup.Text, CStr(Main.grdVariance.Groups.Count)})
        ' Ungrouping also turns off the totals row.
        Assert.IsFalse(Main.grdVariance.MasterTemplate.ShowTotals)
        Press(Main.btnGroup)
        Press(Main.btnExpand)
        Assert.IsTrue(Main.grdVariance.Groups.All(Function(g) g.IsExpanded))
        Press(Main.btnExpand)
        Assert.IsFalse(Main.grdVariance.Groups.Any(Function(g) g.IsExpanded))
        Assert.AreEqual("Expand", Main.btnExpand.Text)
        PressAnswering(Main.btnVarExport, "No")
        ' Answering "No" at export leaves the group captions out of the sheet.
        Assert.IsFalse(File.ReadAllText(ShopFile("variance.xlsx")).Contains("Item Count"))
        Assert.AreEqual(7, Main.grdVariance.Groups.Count)
        Press(Main.btnVarClear)
        ' Clear empties the grid and blanks both totals.
        Assert.AreEqual({"0", "", ""}, {CStr(Main.grdVariance.RowCount), Main.txtUnitTot.Text, Main.txtCostTot.Text})
    End Sub

    <Test>
    Public Sub ReportsDocumentHoldsTheApprovalAndVarianceViewers()
        Ui.Start()
        ' The starting dock state is not fixed, so the menu is checked to flip it and then flip it
        ' back.
        Dim shown As Boolean = Main.docReports.DockState <> DockState.Hidden
        Ui.Click(Main.mnuViewReports)
        Assert.AreEqual(Not shown, Main.docReports.DockState <> DockState.Hidden)
        Ui.Click(Main.mnuViewReports)
        Assert.AreEqual(shown, Main.docReports.DockState <> DockState.Hidden)
        Assert.AreEqual({"Approval", "Variance"}, Main.pgevwReports.TabPages.Cast(Of TabPage)().Select(Function(p) p.Text))
        ' Each tab holds its report viewer as its first control.
        Assert.AreEqual({Main.ApprovalReportViewer, Main.VarianceReportViewer}, Main.pgevwReports.TabPages.Cast(Of TabPage)().Select(Function(p) p.Controls(0)))
    End Sub
End Class
