' Runs the stock-take steps that work on the shop's Trader database snapshots and the local ObdeRa
' tables. The first step picks the shop's Trader file, copies it into a dated stock-take folder
' and, while trading, keeps a first-of-day copy. The next compares start and end stock-on-hand
' grids to fill SALES, and a later step applies those rows to FINAL quantities, so the sales step
' must run before the final step. Three search buttons share the row cursor intRowMem and use the
' mode flags to step through pre-count rows flagged alien, over or under. Bin deletion and
' variance clearing act on ZONES and the variance grid.
Imports FirebirdSql.Data.FirebirdClient
Imports Telerik.WinControls
Imports Telerik.WinControls.UI
Partial Public Class ObdeRaMainForm
    Inherits Telerik.WinControls.UI.ShapedForm

    ''' <summary>
    ''' Sets the snapshot paths for the chosen shop and copies the picked Trader file to
    ''' TRADERSTART.FDB. The other buttons in this file expect dbTraderStart and related paths to be
    ''' set here first. dbLoc is assigned before the empty-shop check, so it changes even when the
    ''' handler then exits.
    ''' </summary>
    Private Sub mnuEditSelectShopDatabase_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuEditSelectShopDatabase.Click

        If cbxShopName.Text = "Test" Then
            dbLoc = dbTestLoc
        Else
            dbLoc = dbShopLoc
        End If

        If cbxShopName.Text = "" Then
            RadMessageBox.Show("No shopname selected, select shopname and retry", "Error", MessageBoxButtons.OK, RadMessageIcon.Error)
            cbxShopName.Focus()
            Exit Sub
        End If

        ' The folder name is the stock-take root plus the shop name plus today's short date with
        ' "/" removed. The three paths are rebuilt only when that folder name changes, so repeated
        ' clicks on the same day for the same shop keep the same files.
        If Not strShopDir = strStockTakeDir & cbxShopName.Text & Replace(CStr(Date.Now.Date), "/", "") Then
            strShopDir = strStockTakeDir & cbxShopName.Text & Replace(CStr(Date.Now.Date), "/", "")
            dbTraderStart = strShopDir & "\" & "TRADERSTART.FDB"
            dbFirstTraderStart = strShopDir & "\" & "FIRSTTRADERSTART.FDB"
            dbTraderEnd = strShopDir & "\" & "TRADEREND.FDB"
        End If

        OFD = New System.Windows.Forms.OpenFileDialog
        OFD.Title = "Select the Trader database"
        OFD.CheckFileExists = True
        OFD.InitialDirectory = "c:\"
        ' The filter admits only a file named "trader" followed by dbGroup and ".fdb", so the
        ' dialog cannot pick a database from another group.
        OFD.Filter = "Trader Database|trader" & dbGroup & ".fdb"

        ' On Cancel nothing is copied, but execution still reaches the trading check below, which
        ' can use a TRADERSTART.FDB left from an earlier pick.
        If OFD.ShowDialog() = DialogResult.OK Then
            dbTrader = OFD.FileName
            If My.Computer.FileSystem.FileExists(dbTrader) Then
                ' Copy save database to stocktake location as TraderStart.fdb
                lblStatusInfo.Text = "Copy database to local pc."
                Application.DoEvents()
                ' Overwrite is True, so picking again replaces today's start snapshot.
                My.Computer.FileSystem.CopyFile(dbTrader, dbTraderStart, True)
            Else
                RadMessageBox.Show("Integrity database not found on server.", "Error", MessageBoxButtons.OK, RadMessageIcon.Error)
                Exit Sub

            End If
        Else

        End If

        ' FIRSTTRADERSTART.FDB is created only when it does not exist yet. It therefore keeps the
        ' first start snapshot of the day even after TRADERSTART.FDB is overwritten by later
        ' picks.
        If tswTrading.Value = True And My.Computer.FileSystem.FileExists(dbTraderStart) = True And My.Computer.FileSystem.FileExists(dbFirstTraderStart) = False Then
            lblStatusInfo.Text = "Creating trading database."
            Application.DoEvents()
            My.Computer.FileSystem.CopyFile(dbTraderStart, dbFirstTraderStart, True)
        End If


    End Sub

    ''' <summary>
    ''' Builds SALES from the difference between the start and end stock-on-hand grids, then reloads
    ''' SALES so grdSaleReturn shows the result.
    ''' </summary>
    Private Sub btnSOHSales_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSOHSales.Click

        ' When not trading, the start grid is loaded only if it is empty. When trading, it is
        ' always reloaded from the first-of-day snapshot, unless the user cancels, so sales count
        ' from the day's first state.
        If tswTrading.Value = False Then
            If grdSOHBefore.Rows.Count = 0 Then
                If RadMessageBox.Show("Stock on hand start not loaded. Do you want to load it now?", "Question", MessageBoxButtons.YesNo, RadMessageIcon.Question) = DialogResult.Yes Then
                    TraderStartOpen()
                    TraderStartLoad()
                Else
                    Exit Sub
                End If
            End If
        Else
            If RadMessageBox.Show("Stock on hand start has to be loaded, due to store trading.", "Information", MessageBoxButtons.OKCancel, RadMessageIcon.Info) = DialogResult.OK Then
                TraderStartOpen()
                TraderStartLoadFirst()
            Else
                Exit Sub
            End If
        End If

        ' Sales by getting the difference between before and after
        If grdSOHAfter.Rows.Count = 0 Then
            If RadMessageBox.Show("Stock on hand end not loaded. Do you want to load it now?", "Question", MessageBoxButtons.YesNo, RadMessageIcon.Question) = DialogResult.Yes Then
                TraderEndOpen()
                TraderEndLoad()
            Else
                Exit Sub
            End If
        End If

        ' Earlier sales rows are removed before inserting, so a rerun does not add a second set of
        ' rows on top of the last one.
        If grdSaleReturn.Rows.Count <> 0 Then
            ' Delete table sales before continuing
            Dim cnDelete As New FirebirdSql.Data.FirebirdClient.FbConnection(csObdera)
            cnDelete.Open()
            Try
                Dim cmd As New FirebirdSql.Data.FirebirdClient.FbCommand()
                cmd.Connection = cnDelete
                cmd.CommandText = "delete from SALES"
                cmd.ExecuteNonQuery()
            Finally
                cnDelete.Close()
            End Try
        End If

        Dim strBefore As String = "nothing"
        Dim intBeforeAmount As Integer = 0           ' Before amount
        Dim intAfterAmount As Integer = 0        ' After Amount
        Dim intSalesAmount As Integer = 0        ' Sales/Purchase Amount
        Dim strSaleStatus As String = "nothing"      ' Sales/Purchase

        Dim cn As New FirebirdSql.Data.FirebirdClient.FbConnection(csObdera)
        Dim cmdInsert As New FirebirdSql.Data.FirebirdClient.FbCommand()
        Dim intProgress As Integer = 0

        lblStatusInfo.Text = "Checking for sales/returns."
        Application.DoEvents()
        prgStatus.Value1 = 0

        intProgress = 0
        prgStatus.Maximum = grdSOHBefore.Rows.Count

        cn.Open()

        ' Every start row is compared against every end row by alias code, so the cost grows with
        ' rows × rows. Blank alias codes are skipped, and each matching end row with a different
        ' quantity inserts its own SALES row.
        For j As Integer = 0 To grdSOHBefore.RowCount - 1
            strBefore = grdSOHBefore.Rows(j).Cells("PA_ALIASCODE").Value.ToString
            intBeforeAmount = CInt(grdSOHBefore.Rows(j).Cells("PL_QTYONHAND").Value)
            For z As Integer = 0 To grdSOHAfter.RowCount - 1
                If strBefore = grdSOHAfter.Rows(z).Cells("PA_ALIASCODE").Value.ToString And strBefore <> "" Then
                    ' Equal quantities insert nothing, so every inserted row has a status of
                    ' either Sale or Return.
                    If intBeforeAmount <> CInt(grdSOHAfter.Rows(z).Cells("PL_QTYONHAND").Value) Then
                        ' Quantity is start minus end. For example, start 10 and end 7 gives 3 as
                        ' a Sale, while start 5 and end 8 gives -3 as a Return.
                        intSalesAmount = intBeforeAmount - CInt(grdSOHAfter.Rows(z).Cells("PL_QTYONHAND").Value)
                        If intBeforeAmount < CInt(grdSOHAfter.Rows(z).Cells("PL_QTYONHAND").Value) Then
                            strSaleStatus = "Return"
                        Else
                            If intBeforeAmount > CInt(grdSOHAfter.Rows(z).Cells("PL_QTYONHAND").Value) Then
                                strSaleStatus = "Sale"
                            End If
                        End If

                        cmdInsert.Connection = cn
                        cmdInsert.CommandText = "insert into SALES(PA_ALIASCODE, PL_QTYONHAND, SA_STATUS) values(@alias, @qty, @status)"
                        cmdInsert.Parameters.Clear()
                        cmdInsert.Parameters.AddWithValue("@alias", strBefore)
                        ' The quantity is passed as text, so its conversion to the column type
                        ' happens in the database layer.
                        cmdInsert.Parameters.AddWithValue("@qty", CStr(intSalesAmount))
                        cmdInsert.Parameters.AddWithValue("@status", strSaleStatus)
                        cmdInsert.ExecuteNonQuery()

                    End If
                End If
            Next
            intProgress = intProgress + 1
            prgStatus.Value1 = intProgress
            Application.DoEvents()
        Next

        cn.Close()

        ' Validate and EndEdit commit any pending grid edit so that Update writes it. Fill then
        ' reloads SALES so the grid also shows the rows inserted directly above.
        Me.Validate()
        Me.SALESBindingSource.EndEdit()
        Me.SALESTableAdapter.Update(Me.DSObdeRa)

        SALESTableAdapter.Fill(Me.DSObdeRa.SALES)


        prgStatus.Value1 = 0

        lblStatusInfo.Text = "Ready."

    End Sub

    ''' <summary>
    ''' Commits the pending edit on the bound row and sends just that DataRow through the adapter,
    ''' so a change to a FINAL cell is written without a separate save.
    ''' </summary>
    Private Sub grdFinal_CellValueChanged(ByVal sender As Object, ByVal e As Telerik.WinControls.UI.GridViewCellEventArgs) Handles grdFinal.CellValueChanged
        Dim dataBoundItem As System.ComponentModel.IEditableObject = TryCast(e.Row.DataBoundItem, System.ComponentModel.IEditableObject)

        If dataBoundItem IsNot Nothing Then
            dataBoundItem.EndEdit()
        End If
        Dim view As System.Data.DataRowView = TryCast(e.Row.DataBoundItem, System.Data.DataRowView)
        If view IsNot Nothing Then
            FINALTableAdapter.Update(view.Row)
        End If
    End Sub

    ''' <summary>
    ''' Applies each SALES row to the matching FINAL product quantity and then saves FINAL. It needs
    ''' grdSaleReturn to be filled, which the sales step does.
    ''' </summary>
    Private Sub btnFinalSales_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFinalSales.Click

        ' Checks blnTrading rather than the switch that the sales step reads.
        If blnTrading = False Then
            RadMessageBox.Show(cbxShopName.Text & " not trading. Sales can not be calculated.", "Information", MessageBoxButtons.OK, RadMessageIcon.Info)
            Exit Sub
        End If

        If grdSaleReturn.Rows.Count = 0 Then
            RadMessageBox.Show("Sales/Return not generated. Click sales in the SOH tab to create sales.", "Error", MessageBoxButtons.OK, RadMessageIcon.Error)
            Exit Sub
        End If

        ' When FINAL is empty, the end snapshot is loaded before continuing instead of stopping.
        If grdFinal.Rows.Count = 0 Then
            RadMessageBox.Show("Stock on hand end not generated. Loading stock on hand end now.", "Error", MessageBoxButtons.OK, RadMessageIcon.Error)
            lblStatusInfo.Text = "Loading stock on hand end."
            Application.DoEvents()
            TraderEndOpen()
            TraderEndLoad()

        End If

        Dim intProgress As Integer = 0
        Dim strSaleItem As String = "nothing"
        Dim intSaleQty As Integer = 0
        Dim strStatus As String = "nothing"
        Dim intFinalQty As Integer = 0
        Dim strFinalItem As String = "nothing"

        lblStatusInfo.Text = "Incorporating sales/returns."
        Application.DoEvents()
        prgStatus.Value1 = 0

        intProgress = 0
        prgStatus.Maximum = grdSaleReturn.Rows.Count

        ' Search for Sales/Return in grdSaleReturn and incorporate in Final
        For j As Integer = 0 To grdSaleReturn.RowCount - 1
            strSaleItem = grdSaleReturn.Rows(j).Cells("PA_ALIASCODE").Value.ToString
            ' Only leading spaces are trimmed, and only from the sales alias. FN_PRODUCTCODE is
            ' compared as stored, so trailing spaces or leading spaces in FINAL stop a match.
            strSaleItem = LTrim(strSaleItem)
            intSaleQty = CInt(grdSaleReturn.Rows(j).Cells("PL_QTYONHAND").Value)
            strStatus = grdSaleReturn.Rows(j).Cells("SA_STATUS").Value.ToString
            For k As Integer = 0 To grdFinal.RowCount - 1
                strFinalItem = grdFinal.Rows(k).Cells("FN_PRODUCTCODE").Value.ToString
                intFinalQty = CInt(grdFinal.Rows(k).Cells("FN_PRODUCTQTY").Value)
                If strSaleItem = strFinalItem Then
                    ' Both branches subtract the stored quantity. For example, a final quantity of
                    ' 20 with a Sale of 3 becomes 17, and with a Return stored as -3 it becomes
                    ' 23. Rows with any other status are left unchanged.
                    If strStatus = "Return" Then
                        grdFinal.Rows(k).Cells("FN_PRODUCTQTY").BeginEdit()
                        grdFinal.Rows(k).Cells("FN_PRODUCTQTY").Value = intFinalQty - intSaleQty ' A return is stored negative, thus total qty grows
                        grdFinal.Rows(k).Cells("FN_PRODUCTQTY").EndEdit()
                        ' Only the first FINAL row with the same code is adjusted.
                        Exit For
                    Else
                        If strStatus = "Sale" Then
                            grdFinal.Rows(k).Cells("FN_PRODUCTQTY").BeginEdit()
                            grdFinal.Rows(k).Cells("FN_PRODUCTQTY").Value = intFinalQty - intSaleQty ' Return a sale, thus total qty shrink
                            grdFinal.Rows(k).Cells("FN_PRODUCTQTY").EndEdit()
                            Exit For
                        End If
                    End If
                End If
            Next
            intProgress = intProgress + 1
            prgStatus.Value1 = intProgress
            Application.DoEvents()
        Next

        ' A failed save shows the full exception text. The quantities already changed in the grid
        ' stay as they are, and they are not reloaded.
        Try
            lblStatusInfo.Text = "Saving Final."
            Application.DoEvents()
            Me.Validate()
            Me.FINALBindingSource.EndEdit()
            Me.FINALTableAdapter.Update(Me.DSObdeRa)
            FINALTableAdapter.Fill(Me.DSObdeRa.FINAL)
            lblStatusInfo.Text = "Saving Final Finished."
            Application.DoEvents()

        Catch ex As Exception
            lblStatusInfo.Text = "Ready."
            Application.DoEvents()
            RadMessageBox.Show(ex.ToString)
        End Try

        prgStatus.Value1 = 0
        lblStatusInfo.Text = "Ready."

    End Sub

    ''' <summary>
    ''' Steps through grdPreCount rows whose ZN_ALIEN is "1", selecting one match per click.
    ''' </summary>
    Private Sub btnAlienNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAlienNext.Click

        ' The flags record which search was used last. Coming from the over or under search resets
        ' the shared cursor, so this search starts at the top instead of at another mode's
        ' position.
        If blnQtyUnderClick = True Or blnQtyOverClick = True Then
            intRowMem = 0
            blnQtyUnderClick = False
            blnQtyOverClick = False
        End If

        ' The mode flag is set before the empty-grid check, so a click on an empty grid still
        ' counts as switching modes.
        blnAlienClick = True

        If grdPreCount.Rows.Count = 0 Then
            Exit Sub
        End If

        ' A cursor of 0 means start from the top. Each match is selected and the row after it is
        ' remembered.
        If intRowMem = 0 Then
            ' Find all alien
            For j As Integer = 0 To grdPreCount.RowCount - 1
                If grdPreCount.Rows(j).Cells("ZN_ALIEN").Value.ToString = "1" Then
                    grdPreCount.GridNavigator.SelectRow(grdPreCount.Rows(j))
                    intRowMem = j + 1
                    Exit Sub
                End If
            Next
        Else
            ' Already count some
            For j As Integer = 0 To grdPreCount.RowCount - 1
                ' The search continues from the remembered row. Past the last match nothing
                ' changes, so the cursor is reset only by switching modes or when the summary
                ' count reads 0.
                If j >= intRowMem Then
                    ' For example, with matches at rows 2 and 5, the first click selects row 2 and
                    ' sets the cursor to 3. The next click selects row 5 and sets it to 6, and
                    ' later clicks change nothing.
                    If grdPreCount.Rows(j).Cells("ZN_ALIEN").Value.ToString = "1" Then
                        grdPreCount.GridNavigator.SelectRow(grdPreCount.Rows(j))
                        intRowMem = j + 1
                        Exit For

                    End If
                End If
            Next

        End If

    End Sub

    ''' <summary>
    ''' Resets the cursor when the alien summary reads "0". Because the cursor is shared, this also
    ''' resets a search running in over or under mode.
    ''' </summary>
    Private Sub txtSummaryAlien_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSummaryAlien.TextChanged
        If txtSummaryAlien.Text = "0" Then
            intRowMem = 0
        End If

    End Sub

    ''' <summary>
    ''' Same stepping pattern as the alien search, but matches ZN_QTYSTATE "1" and resets the cursor
    ''' when coming from the alien or under mode.
    ''' </summary>
    Private Sub btnQtyOver_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnQtyOver.Click

        If blnAlienClick = True Or blnQtyUnderClick = True Then
            intRowMem = 0
            blnAlienClick = False
            blnQtyUnderClick = False
        End If

        blnQtyOverClick = True

        If grdPreCount.Rows.Count = 0 Then
            Exit Sub
        End If

        If intRowMem = 0 Then
            ' Find first state 1 overcount
            For j As Integer = 0 To grdPreCount.RowCount - 1
                If grdPreCount.Rows(j).Cells("ZN_QTYSTATE").Value.ToString = "1" Then
                    grdPreCount.GridNavigator.SelectRow(grdPreCount.Rows(j))
                    intRowMem = j + 1
                    Exit Sub
                End If
            Next
        Else
            ' Already count some
            For j As Integer = 0 To grdPreCount.RowCount - 1
                ' Rows before the cursor are skipped, so each click resumes just past the last
                ' selected match.
                If j >= intRowMem Then
                    If grdPreCount.Rows(j).Cells("ZN_QTYSTATE").Value.ToString = "1" Then
                        grdPreCount.GridNavigator.SelectRow(grdPreCount.Rows(j))
                        intRowMem = j + 1
                        Exit For
                    End If
                End If
            Next
        End If

    End Sub

    ''' <summary>
    ''' Clears the shared cursor when the over summary shows "0", in whichever mode is active.
    ''' </summary>
    Private Sub txtSummaryOver_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSummaryOver.TextChanged
        If txtSummaryOver.Text = "0" Then
            intRowMem = 0
        End If
    End Sub

    ''' <summary>
    ''' Same stepping pattern, but matches ZN_QTYSTATE "2" and resets the cursor when coming from
    ''' the alien or over mode.
    ''' </summary>
    Private Sub btnQtyUnder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnQtyUnder.Click

        If blnAlienClick = True Or blnQtyOverClick = True Then
            intRowMem = 0
            blnAlienClick = False
            blnQtyOverClick = False
        End If

        blnQtyUnderClick = True

        If grdPreCount.Rows.Count = 0 Then
            Exit Sub
        End If

        If intRowMem = 0 Then
            ' Find first state 2 undercount
            For j As Integer = 0 To grdPreCount.RowCount - 1
                If grdPreCount.Rows(j).Cells("ZN_QTYSTATE").Value.ToString = "2" Then
                    grdPreCount.GridNavigator.SelectRow(grdPreCount.Rows(j))
                    intRowMem = j + 1
                    Exit Sub
                End If
            Next
        Else
            ' Already count some
            For j As Integer = 0 To grdPreCount.RowCount - 1
                ' The cursor is the index after the previous match, so this test resumes the scan
                ' there without selecting the same row again.
                If j >= intRowMem Then
                    If grdPreCount.Rows(j).Cells("ZN_QTYSTATE").Value.ToString = "2" Then
                        grdPreCount.GridNavigator.SelectRow(grdPreCount.Rows(j))
                        intRowMem = j + 1
                        Exit For
                    End If
                End If
            Next
        End If

    End Sub

    ''' <summary>
    ''' Clears the shared cursor when the under summary reads "0".
    ''' </summary>
    Private Sub txtSummaryUnder_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSummaryUnder.TextChanged
        If txtSummaryUnder.Text = "0" Then
            intRowMem = 0
        End If

    End Sub

    ''' <summary>
    ''' Deletes every ZONES row for the chosen bin code and removes that code from the combo box. It
    ''' runs only after validation has set booValidate.
    ''' </summary>
    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click

        If booValidate = True Then
            If cbxBinDel.Text <> "" Then
                If RadMessageBox.Show("Are you sure you want to delete " & cbxBinDel.Text & " ?", "Question", MessageBoxButtons.YesNo, RadMessageIcon.Question) = DialogResult.Yes Then
                    lblStatusInfo.Text = "Deleting Bin " & cbxBinDel.Text & "."
                    Application.DoEvents()
                    Dim cn As New FbConnection(csObdera)
                    ' The connection string from construction is replaced here, so
                    ' My.Settings.CSObdeRa is the one actually opened.
                    cn.ConnectionString = My.Settings.CSObdeRa
                    cn.Open()
                    Try
                        Dim cmd As New FbCommand()
                        cmd.Connection = cn
                        cmd.CommandText = "delete from ZONES where ZN_BINCODE=@bincode"
                        cmd.Parameters.AddWithValue("@bincode", cbxBinDel.Text)
                        cmd.ExecuteNonQuery()
                    Finally
                        cn.Close()
                        ' The reload runs inside Finally, so ZONES is refreshed from the database
                        ' even when the delete throws.
                        Me.ZONESTableAdapter.Fill(Me.DSObdeRa.ZONES)
                        Me.ZONESTableAdapter.Dispose()
                    End Try
                    Dim strCBXDEL As String = cbxBinDel.Text
                    ' The loop runs backwards because RemoveAt shifts later items down. Counting
                    ' down removes every duplicate entry of the bin without skipping any.
                    For i As Integer = cbxBinDel.Items.Count - 1 To 0 Step -1
                        If cbxBinDel.Items(i).Text = strCBXDEL Then
                            cbxBinDel.Items.RemoveAt(i)
                        End If
                    Next
                    cbxBinDel.Text = ""
                End If
            Else
                RadMessageBox.Show("Please select a bin number before deleting", "Error", MessageBoxButtons.OK, RadMessageIcon.Error)
            End If
        Else
            RadMessageBox.Show("Data not validated. Please validate before deleting", "Error", MessageBoxButtons.OK, RadMessageIcon.Error)
        End If

        ' The progress bar and status are reset on every path, including the error and "No"
        ' answers.
        prgStatus.Value1 = 0
        lblStatusInfo.Text = "Ready."

    End Sub

    ''' <summary>
    ''' Requires a shop to be chosen. It only acts when the variance grid has rows, then hides grid
    ''' totals, blanks both total boxes and calls ClearVar.
    ''' </summary>
    Private Sub btnVarClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVarClear.Click

        If cbxShopName.Text = "" Then
            RadMessageBox.Show("No shop selected, select a shop first.", "Error", MessageBoxButtons.OK, RadMessageIcon.Error)
            cbxShopName.Focus()
            Exit Sub
        End If

        ' With an empty variance grid nothing is cleared, so the total text boxes keep their
        ' current values.
        If grdVariance.Rows.Count <> 0 Then
            grdVariance.MasterTemplate.ShowTotals = False
            txtUnitTot.Text = ""
            txtCostTot.Text = ""
            ClearVar()
        End If

    End Sub

End Class
