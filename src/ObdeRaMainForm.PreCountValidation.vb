' Validates the pre-count grid in two passes and saves the results to the ZONES table. The
' Validate button handler first clears the alien flag on each unvalidated grid row whose product
' code appears in SOH_BEFORE. It saves and counts the rows still flagged alien. It then checks
' each bin from BINS, compares the summed counted quantity with the recorded bin quantity, sets
' every row's ZN_QTYSTATE, saves again and lists differing bins in the bin-delete combo. The
' action buttons, including the download form's transfer button, stay disabled during the run, and
' the normal end and each handled exit re-enable them. The group-summary handler does the same
' per-bin comparison for display.
Imports Telerik.WinControls
Imports Telerik.WinControls.UI
Imports Telerik.WinControls.Data

Partial Public Class ObdeRaMainForm
    Inherits Telerik.WinControls.UI.ShapedForm

    ''' <summary>
    ''' The buttons are disabled first because the Application.DoEvents calls inside the long loops
    ''' let queued clicks run, which could otherwise start a second validation or a save mid-run.
    ''' blnValidate is True for the duration and is set back to False at the normal end and in each
    ''' Catch.
    ''' </summary>
    Private Sub btnValidate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnValidate.Click
        blnValidate = True
        lblStatusInfo.Text = "Checking for alien codes."
        Application.DoEvents()
        Dim SOH_BEFOREdt As DataTable
        Dim ZONESdt As DataTable
        Dim BINSdt As DataTable
        Dim strBinCode, strSOHCode, strListBin As String
        Dim iCount, iQty, index, intAlienCount, itemQty, intBinQty, intOverCount, intUnderCount As Integer
        Dim blnFound As Boolean


        iCount = 0
        intAlienCount = 0
        intOverCount = 0
        intUnderCount = 0

        btnValidate.Enabled = False
        btnFinalise.Enabled = False
        btnPreCountSave.Enabled = False
        btnDelete.Enabled = False
        btnPreCountClear.Enabled = False
        ObdeRaDownloadForm.btnTransfer.Enabled = False
        'clear bin drop down and summary box of pre counted tab
        For index = cbxBinDel.Items.Count() - 1 To 0 Step -1
            ' The combo is emptied from the last index down so that RemoveAt never shifts an item
            ' that has not been visited yet; it is rebuilt from scratch near the end.
            cbxBinDel.Items.RemoveAt(index)
        Next
        cbxBinDel.Text = ""
        txtSummaryAlien.Text = "0"
        'store last row
        intRowMem = 0
        ' Grouping by ZN_BINCODE makes the grid raise GroupSummaryEvaluate for each bin group,
        ' which colours quantities and writes the bin header text.
        grdPreCount.MasterTemplate.AutoExpandGroups = True
        grdPreCount.GroupDescriptors.Clear()
        Me.grdPreCount.GroupDescriptors.Add(New GridGroupByExpression("Bin Code Group By ZN_BINCODE"))
        'group data by these columns.
        lblStatusInfo.Text = "Checking for alien codes."
        Application.DoEvents()
        'check for alien codes
        'get total rows to set progress bar max
        iQty = grdPreCount.Rows.Count
        ' The progress bar counts grid rows in this first pass and BINS rows in the second, so its
        ' Maximum is reset between them.
        prgStatus.Maximum = iQty
        'create table of data to check against
        SOH_BEFOREdt = SOH_BEFORETableAdapter.GetData()
        ZONESdt = ZONESTableAdapter.GetData()
        Try
            'loop through the counted rows until end
            For n As Integer = 0 To grdPreCount.RowCount - 1
                ' ZN_VALDONE "0" marks a row not yet matched; rows already set to 1 skip the SOH
                ' scan but still advance the progress bar.
                If grdPreCount.Rows(n).Cells("ZN_VALDONE").Value.ToString = "0" Then
                    'validation hasnt been done yet.
                    'loop through SOH_BEFORE untill end
                    For Each SOH_BEFOREdr As DataRow In SOH_BEFOREdt.Rows

                        ' The shop group picks which SOH_BEFORE column holds the comparable code:
                        ' PM_PRODUCTCODE for ART, PA_ALIASCODE for DMF and Cre@tivity. The check
                        ' sits inside the inner loop, so it only fires when an unvalidated row
                        ' exists and SOH_BEFORE has rows.
                        Select Case cbxShopGroup.Text
                            Case "ART"
                                strSOHCode = SOH_BEFOREdr("PM_PRODUCTCODE")
                            Case "DMF"
                                strSOHCode = SOH_BEFOREdr("PA_ALIASCODE")
                            Case "Cre@tivity"
                                strSOHCode = SOH_BEFOREdr("PA_ALIASCODE")
                            Case Else
                                'alert user of problem
                                RadMessageBox.Show("Shop group not selected.", "Information", MessageBoxButtons.OK, RadMessageIcon.Info, MessageBoxDefaultButton.Button1)
                                ' Any other shop group aborts the whole validation before anything
                                ' is saved. Exit Sub here still runs the Finally block below,
                                ' which clears the progress bar.
                                SOH_BEFOREdt.Dispose()
                                'reset validations
                                iCount = 0
                                booValidate = True
                                prgStatus.Value1 = 0
                                btnValidate.Enabled = True
                                btnFinalise.Enabled = True
                                btnPreCountSave.Enabled = True
                                btnDelete.Enabled = True
                                btnPreCountClear.Enabled = True
                                ObdeRaDownloadForm.btnTransfer.Enabled = True
                                lblStatusInfo.Text = "Ready."
                                Application.DoEvents()
                                cbxShopGroup.Focus()
                                'exit
                                lblStatusInfo.Text = "Ready"
                                Exit Sub
                        End Select
                        'compare SOH_BEFORE(product) with ZONES(alien) table
                        If Not (grdPreCount.Rows(n).Cells("ZN_PRODUCTCODE").Value.ToString) = Replace(strSOHCode, " ", "") Then

                        Else
                            ' Reached when the grid product code equals the SOH code with every
                            ' space removed, e.g. grid "AB12" matches SOH "AB 12". The grid value
                            ' itself is not stripped. The row is set non-alien and validated, and
                            ' Exit For stops scanning SOH_BEFORE for it. A row with no match keeps
                            ' its existing ZN_ALIEN and ZN_VALDONE, so it is checked again on the
                            ' next run.
                            grdPreCount.Rows(n).Cells("ZN_ALIEN").BeginEdit()
                            grdPreCount.Rows(n).Cells("ZN_ALIEN").Value = 0
                            grdPreCount.Rows(n).Cells("ZN_ALIEN").EndEdit()
                            'mark validation done
                            grdPreCount.Rows(n).Cells("ZN_VALDONE").BeginEdit()
                            grdPreCount.Rows(n).Cells("ZN_VALDONE").Value = 1
                            grdPreCount.Rows(n).Cells("ZN_VALDONE").EndEdit()
                            Exit For
                        End If
                    Next
                End If
                iCount = iCount + 1
                prgStatus.Value1 = iCount
                lblStatusInfo.Text = "Checking for alien codes."
                Application.DoEvents()
            Next
        Catch ex As Exception
            ' A failure while walking the grid stops before the save below, so edits made to
            ' earlier rows stay only in the grid.
            SOH_BEFOREdt.Dispose()
            'reset validations
            iCount = 0
            booValidate = True
            prgStatus.Value1 = 0
            btnValidate.Enabled = True
            btnFinalise.Enabled = True
            btnPreCountSave.Enabled = True
            btnDelete.Enabled = True
            btnPreCountClear.Enabled = True
            ObdeRaDownloadForm.btnTransfer.Enabled = True
            blnValidate = False
            lblStatusInfo.Text = "Ready."
            Application.DoEvents()
            RadMessageBox.Show(ex.ToString, "Error", MessageBoxButtons.OK, RadMessageIcon.Error, MessageBoxDefaultButton.Button1)
            Exit Sub
        Finally
            ' Runs after the Catch as well, so progress is cleared even on the error path.
            SOH_BEFOREdt.Dispose()
            prgStatus.Value1 = 0
            iCount = 0
        End Try
        'update data
        Try
            ' Pending grid edits are committed into DSObdeRa before Update writes them back, and
            ' Fill then reloads ZONES from the database.
            Me.Validate()
            Me.ZONESBindingSource.EndEdit()
            ZONESTableAdapter.Update(DSObdeRa)
            ZONESTableAdapter.Fill(DSObdeRa.ZONES)
        Catch ex As Exception
            ' If the save fails, the alien count and quantity checks are skipped entirely.
            iCount = 0
            booValidate = True
            prgStatus.Value1 = 0
            btnValidate.Enabled = True
            btnFinalise.Enabled = True
            btnPreCountSave.Enabled = True
            btnDelete.Enabled = True
            btnPreCountClear.Enabled = True
            ObdeRaDownloadForm.btnTransfer.Enabled = True
            blnValidate = False
            lblStatusInfo.Text = "Ready."
            Application.DoEvents()
            RadMessageBox.Show(ex.ToString, "Error", MessageBoxButtons.OK, RadMessageIcon.Error, MessageBoxDefaultButton.Button1)
            Exit Sub
        End Try
        'get new data
        ZONESdt = ZONESTableAdapter.GetData()
        'count alien items    
        Try
            ' Counts rows read fresh from the database after the save, so only rows whose stored
            ' ZN_ALIEN is "1" are counted. The text box is refreshed on each hit and stays "0"
            ' when none are found.
            For Each ZONESdr As DataRow In ZONESdt.Rows
                If CStr(ZONESdr("ZN_ALIEN")) = "1" Then
                    intAlienCount = intAlienCount + 1
                    txtSummaryAlien.Text = intAlienCount
                    Application.DoEvents()
                End If
            Next
        Catch ex As Exception
            ZONESdt.Dispose()
            'reset validations
            iCount = 0
            booValidate = True
            prgStatus.Value1 = 0
            btnValidate.Enabled = True
            btnFinalise.Enabled = True
            btnPreCountSave.Enabled = True
            btnDelete.Enabled = True
            btnPreCountClear.Enabled = True
            ObdeRaDownloadForm.btnTransfer.Enabled = True
            blnValidate = False
            lblStatusInfo.Text = "Ready."
            Application.DoEvents()
            RadMessageBox.Show(ex.ToString, "Error", MessageBoxButtons.OK, RadMessageIcon.Error, MessageBoxDefaultButton.Button1)
            Exit Sub
        Finally
        End Try
        'check for over/under quantities by bin.
        lblStatusInfo.Text = "Checking quantities."
        Application.DoEvents()
        'get total rows to set progress bar max
        itemQty = 0
        intBinQty = 0
        ' Quantities are checked per bin listed in BINS. Grid rows whose bin code is not in BINS
        ' never receive a new ZN_QTYSTATE.
        BINSdt = BINSTableAdapter.GetData()
        iQty = BINSdt.Rows.Count
        prgStatus.Maximum = iQty
        prgStatus.Value1 = 0
        iCount = 0
        blnFound = False
        Try
            For Each BINSdr As DataRow In BINSdt.Rows
                strBinCode = BINSdr("BN_BINCODE")
                'loop through zones table compare bin code to total qty per bin if its alien qty will remain 0                
                itemQty = 0
                ' itemQty restarts at zero for each bin. blnFound is reset here but is only used
                ' later when the combo is filled.
                blnFound = False
                For n As Integer = 0 To grdPreCount.RowCount - 1
                    ' Every grid row is scanned for each bin, so a null bin quantity anywhere
                    ' aborts the pass. It is set to 0, the row is selected and the user must
                    ' rerun; nothing from this pass has been saved yet.
                    If IsDBNull(grdPreCount.Rows(n).Cells("ZN_BINQTY").Value) Then
                        grdPreCount.Rows(n).Cells("ZN_BINQTY").Value = 0
                        RadMessageBox.Show("The last checked bin quantity was nothing I changed it to 0" & vbCrLf & "Please review quantity and rerun validation.", "Information", MessageBoxButtons.OK, RadMessageIcon.Info, MessageBoxDefaultButton.Button1)
                        grdPreCount.GridNavigator.SelectRow(grdPreCount.Rows(n))
                        BINSdt.Dispose()
                        'reset validations
                        iCount = 0
                        booValidate = True
                        prgStatus.Value1 = 0
                        btnValidate.Enabled = True
                        btnFinalise.Enabled = True
                        btnPreCountSave.Enabled = True
                        btnDelete.Enabled = True
                        btnPreCountClear.Enabled = True
                        ObdeRaDownloadForm.btnTransfer.Enabled = True
                        lblStatusInfo.Text = "Ready."
                        Application.DoEvents()
                        'exit
                        Exit Sub
                    End If
                    ' A null bin code is handled the same way, replaced with 0 and the row
                    ' selected before leaving.
                    If IsDBNull(grdPreCount.Rows(n).Cells("ZN_BINCODE").Value) Then
                        grdPreCount.Rows(n).Cells("ZN_BINCODE").Value = 0
                        RadMessageBox.Show("The last checked bin code was nothing I changed it to 0" & vbCrLf & "Please review quantity and rerun validation.", "Information", MessageBoxButtons.OK, RadMessageIcon.Info, MessageBoxDefaultButton.Button1)
                        grdPreCount.GridNavigator.SelectRow(grdPreCount.Rows(n))
                        BINSdt.Dispose()
                        'reset validations
                        iCount = 0
                        booValidate = True
                        prgStatus.Value1 = 0
                        btnValidate.Enabled = True
                        btnFinalise.Enabled = True
                        btnPreCountSave.Enabled = True
                        btnDelete.Enabled = True
                        btnPreCountClear.Enabled = True
                        ObdeRaDownloadForm.btnTransfer.Enabled = True
                        lblStatusInfo.Text = "Ready."
                        Application.DoEvents()
                        'exit
                        Exit Sub
                    End If
                    If grdPreCount.Rows(n).Cells("ZN_BINCODE").Value.ToString = strBinCode Then
                        ' itemQty sums ZN_PRODUCTQTY over all rows of this bin, while intBinQty
                        ' takes ZN_BINQTY from the last matching row. Every row of a bin is
                        ' expected to carry the same bin quantity.
                        itemQty = itemQty + CType(grdPreCount.Rows(n).Cells("ZN_PRODUCTQTY").Value, Integer)
                        intBinQty = CType(grdPreCount.Rows(n).Cells("ZN_BINQTY").Value, Integer)
                        'compare itemQty with intBinQty and set ZN_QTYSTATE to appropriate state
                    End If
                Next
                ' ZN_QTYSTATE is 1 for over, 2 for under and 0 for equal, written to every row of
                ' the bin. E.g. rows with 3 and 4 items against a bin quantity of 5 give 7 > 5, so
                ' all rows of that bin get 1.
                If itemQty > intBinQty Then
                    'set over state
                    For x As Integer = 0 To grdPreCount.RowCount - 1
                        If grdPreCount.Rows(x).Cells("ZN_BINCODE").Value.ToString = strBinCode Then
                            grdPreCount.Rows(x).Cells("ZN_QTYSTATE").Value = 1
                        End If
                    Next
                ElseIf itemQty < intBinQty Then
                    'set under state
                    For x As Integer = 0 To grdPreCount.RowCount - 1
                        If grdPreCount.Rows(x).Cells("ZN_BINCODE").Value.ToString = strBinCode Then
                            grdPreCount.Rows(x).Cells("ZN_QTYSTATE").Value = 2
                        End If
                    Next
                ElseIf itemQty = intBinQty Then
                    'set ok state
                    For x As Integer = 0 To grdPreCount.RowCount - 1
                        If grdPreCount.Rows(x).Cells("ZN_BINCODE").Value.ToString = strBinCode Then
                            grdPreCount.Rows(x).Cells("ZN_QTYSTATE").Value = 0
                        End If
                    Next
                End If
                ' Progress here steps once per BINS row, matching the Maximum set from BINSdt.
                iCount = iCount + 1
                prgStatus.Value1 = iCount
                lblStatusInfo.Text = "Checking quantities."
                Application.DoEvents()
            Next
        Catch ex As Exception
            BINSdt.Dispose()
            'reset validations
            iCount = 0
            booValidate = True
            prgStatus.Value1 = 0
            btnValidate.Enabled = True
            btnFinalise.Enabled = True
            btnPreCountSave.Enabled = True
            btnDelete.Enabled = True
            btnPreCountClear.Enabled = True
            ObdeRaDownloadForm.btnTransfer.Enabled = True
            blnValidate = False
            lblStatusInfo.Text = "Ready."
            Application.DoEvents()
            RadMessageBox.Show(ex.ToString, "Error", MessageBoxButtons.OK, RadMessageIcon.Error, MessageBoxDefaultButton.Button1)
            Exit Sub
        Finally
        End Try
        'update data
        Me.Validate()
        ' Saves the quantity states and reloads ZONES as after the alien check. Unlike that save,
        ' this one has no Catch in this method.
        Me.ZONESBindingSource.EndEdit()
        ZONESTableAdapter.Update(DSObdeRa)
        ZONESTableAdapter.Fill(DSObdeRa.ZONES)
        intOverCount = 0
        intUnderCount = 0
        'count over/under bins
        ZONESdt = ZONESTableAdapter.GetData()
        Try
            ' Over and under are counted per ZONES row, not per bin, so a bin with three over rows
            ' adds 3 to intOverCount.
            For Each ZONESdr As DataRow In ZONESdt.Rows
                If CStr(ZONESdr("ZN_QTYSTATE")) = "1" Then
                    intOverCount = intOverCount + 1
                    'check combo bin delete for bin code
                    For Each c In cbxBinDel.Items
                        strListBin = c.Text
                        If strListBin = CStr(ZONESdr("ZN_BINCODE")) Then
                            blnFound = True
                            Exit For
                        End If
                    Next
                    If blnFound = False Then
                        cbxBinDel.Items.Add(ZONESdr("ZN_BINCODE").ToString)
                        'add bin to list
                    Else
                        blnFound = False
                    End If
                ElseIf CStr(ZONESdr("ZN_QTYSTATE")) = "2" Then
                    intUnderCount = intUnderCount + 1
                    'check combo bin delete for bin code
                    For Each c In cbxBinDel.Items
                        strListBin = c.Text
                        If strListBin = CStr(ZONESdr("ZN_BINCODE")) Then
                            blnFound = True
                            Exit For
                        End If
                    Next
                    If blnFound = False Then
                        cbxBinDel.Items.Add(ZONESdr("ZN_BINCODE").ToString)
                        'add bin to list
                    Else
                        blnFound = False
                    End If
                ElseIf CStr(ZONESdr("ZN_QTYSTATE")) = "0" Then
                    'delete any differences
                    For Each c In cbxBinDel.Items
                        ' A row back in the ok state removes its bin from the combo. Only the
                        ' first matching item is removed, and Exit For is needed because the
                        ' collection being enumerated has just changed.
                        strListBin = c.Text
                        If strListBin = CStr(ZONESdr("ZN_BINCODE")) Then
                            Dim idx As Integer = cbxBinDel.Items.IndexOf(CStr(ZONESdr("ZN_BINCODE")))
                            cbxBinDel.Items.RemoveAt(idx)
                            Exit For
                        End If
                    Next
                End If
            Next
        Catch ex As Exception
            ZONESdt.Dispose()
            'reset validations
            iCount = 0
            booValidate = True
            prgStatus.Value1 = 0
            btnValidate.Enabled = True
            btnFinalise.Enabled = True
            btnPreCountSave.Enabled = True
            btnDelete.Enabled = True
            btnPreCountClear.Enabled = True
            ObdeRaDownloadForm.btnTransfer.Enabled = True
            blnValidate = False
            lblStatusInfo.Text = "Ready."
            Application.DoEvents()
            RadMessageBox.Show(ex.ToString, "Error", MessageBoxButtons.OK, RadMessageIcon.Error, MessageBoxDefaultButton.Button1)
            Exit Sub
        Finally
        End Try
        ' These totals reflect the saved rows read back above, not the grid.
        txtSummaryOver.Text = intOverCount
        txtSummaryUnder.Text = intUnderCount

        'removes any duplicate BinID rows below... in that order
        Dim PreviousValue As String = "nothing"
        ' Walking from the end, an item is removed when its text equals the item just after it.
        ' Only adjacent duplicates are dropped; "nothing" is just the starting value the last item
        ' is compared against.
        For index = cbxBinDel.Items.Count() - 1 To 0 Step -1
            If cbxBinDel.Items(index).Text = PreviousValue Then
                cbxBinDel.Items.RemoveAt(index)
            End If
            PreviousValue = cbxBinDel.Items(index).Text
        Next

        ' Normal completion restores the same button state as the abort paths and clears the
        ' progress bar.
        booValidate = True
        prgStatus.Value1 = 0
        btnValidate.Enabled = True
        btnFinalise.Enabled = True
        btnPreCountSave.Enabled = True
        btnDelete.Enabled = True
        btnPreCountClear.Enabled = True
        ObdeRaDownloadForm.btnTransfer.Enabled = True
        'reset Datatables
        ZONESdt.Dispose()
        BINSdt.Dispose()
        ' Moves the selection back to the top once validation finishes.
        grdPreCount.GridNavigator.SelectFirstRow()
        blnValidate = False
        lblStatusInfo.Text = "Ready."
    End Sub

    ''' <summary>
    ''' Runs for each bin group when its ZN_BINCODE summary is evaluated, so it repeats on grid
    ''' refreshes, not just on validation. It sums the group's product quantities, compares them
    ''' with the bin quantity, restyles every row's quantity cell and builds the group header text.
    ''' </summary>
    Private Sub grdPreCount_GroupSummaryEvaluate(ByVal sender As Object, ByVal e As Telerik.WinControls.UI.GroupSummaryEvaluationEventArgs) Handles grdPreCount.GroupSummaryEvaluate
        If e.SummaryItem.Name = "ZN_BINCODE" Then
            Dim strBinQty As String
            Dim intScannedQty, intRowCount As Integer

            intRowCount = e.Group.ItemCount
            intScannedQty = 0
            strBinQty = "nothing"
            lblStatusInfo.Text = "Updating status."
            Application.DoEvents()
            For Each row As GridViewRowInfo In e.Group
                'clean null values
                If IsDBNull(row.Cells("ZN_PRODUCTQTY").Value) Then
                    ' Null quantities are written back as 0 so the sum and later validation can
                    ' proceed, and the user is told of each one.
                    row.Cells("ZN_PRODUCTQTY").Value = 0
                    RadMessageBox.Show("The last edited item quantity was nothing I changed it to 0", "Information", MessageBoxButtons.OK, RadMessageIcon.Info, MessageBoxDefaultButton.Button1)
                End If
                If IsDBNull(row.Cells("ZN_BINQTY").Value) Then
                    row.Cells("ZN_BINQTY").Value = 0
                    RadMessageBox.Show("The last edited bin quantity was nothing I changed it to 0", "Information", MessageBoxButtons.OK, RadMessageIcon.Info, MessageBoxDefaultButton.Button1)
                End If
                If Not IsNothing(row.Cells("ZN_BINQTY").Value.ToString) Then
                    ' strBinQty holds the bin quantity as text, taken from the last row of the
                    ' group.
                    strBinQty = row.Cells("ZN_BINQTY").Value.ToString
                Else
                    RadMessageBox.Show("Bin quantity is nothing", "Information", MessageBoxButtons.OK, RadMessageIcon.Info, MessageBoxDefaultButton.Button1)
                End If
                ' strBinQty ends up holding the bin quantity of the group's last row, while
                ' intScannedQty totals ZN_PRODUCTQTY across all rows.
                intScannedQty = intScannedQty + CType(row.Cells("ZN_PRODUCTQTY").Value, Integer)
            Next

            ' The bin quantity is parsed as Double and compared with the scanned total:
            ' StyleCellPos when more were scanned than the bin records, StyleCellNeg when fewer,
            ' StyleCellDef when equal. Each style is applied to every row of the group.
            If CType(strBinQty, Double) < intScannedQty Then
                For Each row As GridViewRowInfo In e.Group
                    StyleCellPos(row.Cells("ZN_PRODUCTQTY"))
                Next
            ElseIf CType(strBinQty, Double) > intScannedQty Then
                For Each row As GridViewRowInfo In e.Group
                    StyleCellNeg(row.Cells("ZN_PRODUCTQTY"))
                Next
            Else
                For Each row As GridViewRowInfo In e.Group
                    StyleCellDef(row.Cells("ZN_PRODUCTQTY"))
                Next
            End If
            ' Only the row/rows wording differs. E.g. e.Value "B01", bin quantity "10", 8 items in
            ' 3 rows gives "B01 : 10 - 8 items where scanned in 3 rows."
            If intRowCount > 1 Then
                e.FormatString = String.Format("{0} : {1} - {2} items where scanned in {3} rows.", e.Value, strBinQty, intScannedQty, intRowCount)
            Else
                e.FormatString = String.Format("{0} : {1} - {2} items where scanned in {3} row.", e.Value, strBinQty, intScannedQty, intRowCount)
            End If
            lblStatusInfo.Text = "Ready."
        End If

    End Sub

End Class
