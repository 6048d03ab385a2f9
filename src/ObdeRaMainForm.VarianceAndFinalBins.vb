' Builds and shows the stocktake variance on the main form, and manages the counted bins stored in
' FINAL. The variance load copies stock on hand rows into VARIANCE and adds each FINAL count onto
' its matching product. grdVariance then works out the quantity and cost differences, the totals
' and the VR_GROUP grouping. The export, group, expand and group summary handlers all work on that
' same grid afterwards. The refresh handler fills cbxBinDelFin from FINAL, and the delete handler
' reads that list to remove every FINAL row of the chosen bin. Progress is reported through the
' shared prgStatus and lblStatusInfo.
Imports Telerik.WinControls
Imports Telerik.WinControls.UI.Export
Imports System.IO
Imports System.Deployment.Application
Imports System.Data
Imports Telerik.WinControls.Themes
Imports Telerik.WinControls.UI
Imports Telerik.WinControls.Data
Imports System.Globalization
Imports System.Windows.Forms
Imports FirebirdSql.Data.FirebirdClient
Imports System.Math

Partial Public Class ObdeRaMainForm
    Inherits Telerik.WinControls.UI.ShapedForm

    ''' <summary>
    ''' Builds the variance in three stages: stock on hand rows go into VARIANCE, counted quantities
    ''' from FINAL are added onto them, and then the grid works out totals and grouping. The button
    ''' stays disabled while Application.DoEvents runs, so a second click can't start a run on top
    ''' of this one. Each exit path turns it back on.
    ''' </summary>
    Private Sub btnVarLoad_Click(sender As Object, e As EventArgs) Handles btnVarLoad.Click
        Dim objcon As New FbConnection(csObdera)
        Dim objCmd As New FbCommand
        Dim intCountDown As Integer = 0
        Dim intRow As Integer
        ' Stays SOH_BEFORE unless the trading branch switches it, so the non-trading path compares
        ' counts against the start snapshot.
        Dim strSOHTable As String = "SOH_BEFORE"
        Dim intProgressCounter As Integer = 0
        btnVarLoad.Enabled = False

        If Not (grdVariance.RowCount = 0) Then
            ClearVar()

        End If

        ' Old totals are blanked first, so a run that stops early doesn't leave figures from an
        ' earlier run on screen.
        If Not (txtCostTot.Text = "") Then
            txtCostTot.Text = ""

        End If

        If Not (txtUnitTot.Text = "") Then
            txtUnitTot.Text = ""

        End If

        ' In trading mode both the start and final grids must hold data, and the variance is taken
        ' against SOH_AFTER, which is loaded first if it is empty. Outside trading mode only the
        ' start grid is checked, and SOH_BEFORE is used.
        If blnTrading Then
            If grdSOHBefore.RowCount = 0 Or grdFinal.RowCount = 0 Then
                RadMessageBox.Show("Stock on hand start and/or final grids has no data. Please complete both tabs before running a variance check.", "Error", MessageBoxButtons.OK, RadMessageIcon.Error, MessageBoxDefaultButton.Button1)
                btnVarLoad.Enabled = True
                Exit Sub
            End If

            If grdSOHAfter.RowCount = 0 Then
                lblStatusInfo.Text = "Loading stock on hand end."
                Application.DoEvents()
                TraderEndOpen()
                TraderEndLoad()
                strSOHTable = "SOH_AFTER"
            Else
                ' The default button is No, so pressing Enter keeps the loaded end stock. Either
                ' answer ends up reading SOH_AFTER.
                If RadMessageBox.Show("Do you want to reload stock on hand end?", "Question", MessageBoxButtons.YesNo, RadMessageIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                    lblStatusInfo.Text = "Loading stock on hand end."
                    Application.DoEvents()
                    ClearAfter()
                    TraderEndOpen()
                    TraderEndLoad()
                Else
                    lblStatusInfo.Text = "Using current stock on hand end."
                    Application.DoEvents()

                End If
                strSOHTable = "SOH_AFTER"

            End If

            lblStatusInfo.Text = "Retrieving shop data."
            Application.DoEvents()
            objcon.Open()
            Try
                objCmd.Connection = objcon
                ' Only rows with a non-empty alias code are copied, and PM_PRODUCTCODE lands in
                ' VR_GROUP, which later becomes the grouping key. The table name is joined into
                ' the SQL text, and here it can only be one of the two literals set above.
                objCmd.CommandText = "INSERT INTO VARIANCE (VR_PRODUCTCODE, VR_PL_QTYONHAND, VR_PM_CURRENTCOSTPRICE, VR_GROUP) SELECT PA_ALIASCODE, PL_QTYONHAND, PM_CURRENTCOSTPRICE, PM_PRODUCTCODE FROM " & strSOHTable & " WHERE PA_ALIASCODE <> ''"
                objCmd.ExecuteNonQuery()
            Finally
                objCmd.Connection = Nothing
                objCmd.CommandText = Nothing
                objcon.Close()
                ' This runs in Finally, so the data set is refilled from VARIANCE even when the
                ' INSERT throws, before the exception leaves the method.
                Me.VARIANCETableAdapter.Fill(Me.DSObdeRa.VARIANCE)

            End Try

            lblStatusInfo.Text = "Retrieving stocktake data."
            Application.DoEvents()
            prgStatus.Maximum = grdFinal.RowCount
            ' Starts one above the row count so the first decrement shows the full count; for
            ' example, 3 FINAL rows show 3, 2, 1.
            intCountDown = grdFinal.RowCount + 1
            prgStatus.Value1 = 0
            intProgressCounter = 0

            ' FINAL is read straight from the database, not from grdFinal, so its row count can
            ' differ from the grid's. The clamp below keeps prgStatus within Maximum.
            Dim varfinal = FINALTableAdapter.GetData
            Dim varproduct As String
            Dim varqty As Integer

            objcon.Open()

            For Each r As DataRow In varfinal.Rows
                ' The key is the FINAL code with one space in front. Only a VARIANCE row whose
                ' VR_PRODUCTCODE equals that exact spaced text receives the count; otherwise the
                ' UPDATE matches no row.
                varproduct = " " & CStr(r("FN_PRODUCTCODE"))
                varqty = CInt(r("FN_PRODUCTQTY"))

                objCmd.Connection = objcon
                ' COALESCE treats a product not yet counted as 0, so several FINAL rows for one
                ' product add up. For example, 4 in one bin and 6 in another give 10, instead of
                ' the last row winning.
                objCmd.CommandText = "UPDATE VARIANCE SET VR_FN_QTYONHAND=(CAST(COALESCE(VR_FN_QTYONHAND, 0) AS INTEGER) + CAST(@qty AS INTEGER)) WHERE VR_PRODUCTCODE = @product"
                ' Parameters are cleared on every pass because the same command object is reused
                ' for each FINAL row.
                objCmd.Parameters.Clear()
                objCmd.Parameters.AddWithValue("@qty", varqty)
                objCmd.Parameters.AddWithValue("@product", varproduct)
                objCmd.ExecuteNonQuery()
                intCountDown = intCountDown - 1
                lblStatusInfo.Text = intCountDown & " Retrieving stocktake data."
                intProgressCounter = intProgressCounter + 1

                If intProgressCounter > grdFinal.RowCount Then
                    prgStatus.Value1 = grdFinal.RowCount

                Else
                    prgStatus.Value1 = intProgressCounter

                End If
                Application.DoEvents()

            Next
            objcon.Close()
            intProgressCounter = 0
            prgStatus.Value1 = 0
            intCountDown = 0
            varfinal.Dispose()
            ' The refill brings the summed VR_FN_QTYONHAND values into the grid before the
            ' variance columns are computed.
            Me.VARIANCETableAdapter.Fill(Me.DSObdeRa.VARIANCE)

        Else
            ' Same insert-then-add steps as the trading branch, minus the end stock reload;
            ' strSOHTable is still SOH_BEFORE here.
            If Not (grdSOHBefore.RowCount = 0) Then
                lblStatusInfo.Text = "Retrieving shop data."
                Application.DoEvents()
                objcon.Open()
                Try
                    objCmd.Connection = objcon
                    objCmd.CommandText = "INSERT INTO VARIANCE (VR_PRODUCTCODE, VR_PL_QTYONHAND, VR_PM_CURRENTCOSTPRICE, VR_GROUP) SELECT PA_ALIASCODE, PL_QTYONHAND, PM_CURRENTCOSTPRICE, PM_PRODUCTCODE FROM " & strSOHTable & " WHERE PA_ALIASCODE <> ''"
                    objCmd.ExecuteNonQuery()
                Finally
                    objCmd.Connection = Nothing
                    objCmd.CommandText = Nothing
                    objcon.Close()
                    Me.VARIANCETableAdapter.Fill(Me.DSObdeRa.VARIANCE)

                End Try

                lblStatusInfo.Text = "Retrieving stocktake data."
                Application.DoEvents()
                prgStatus.Maximum = grdFinal.RowCount
                intCountDown = grdFinal.RowCount + 1
                prgStatus.Value1 = 0
                intProgressCounter = 0

                Dim varfinal = FINALTableAdapter.GetData
                Dim varproduct As String
                Dim varqty As Integer

                objcon.Open()

                For Each r As DataRow In varfinal.Rows
                    varproduct = " " & CStr(r("FN_PRODUCTCODE"))
                    varqty = CInt(r("FN_PRODUCTQTY"))

                    objCmd.Connection = objcon
                    objCmd.CommandText = "UPDATE VARIANCE SET VR_FN_QTYONHAND=(CAST(COALESCE(VR_FN_QTYONHAND, 0) AS INTEGER) + CAST(@qty AS INTEGER)) WHERE VR_PRODUCTCODE = @product"
                    objCmd.Parameters.Clear()
                    objCmd.Parameters.AddWithValue("@qty", varqty)
                    objCmd.Parameters.AddWithValue("@product", varproduct)
                    objCmd.ExecuteNonQuery()
                    intCountDown = intCountDown - 1
                    lblStatusInfo.Text = intCountDown & " Retrieving stocktake data."
                    intProgressCounter = intProgressCounter + 1

                    If intProgressCounter > grdFinal.RowCount Then
                        prgStatus.Value1 = grdFinal.RowCount

                    Else
                        prgStatus.Value1 = intProgressCounter

                    End If
                    Application.DoEvents()

                Next
                objcon.Close()
                intProgressCounter = 0
                prgStatus.Value1 = 0
                intCountDown = 0
                varfinal.Dispose()
                Me.VARIANCETableAdapter.Fill(Me.DSObdeRa.VARIANCE)

            Else
                RadMessageBox.Show("Stock on hand start grid has no data. Please load stock on hand start before running a variance check.", "Error", MessageBoxButtons.OK, RadMessageIcon.Error, MessageBoxDefaultButton.Button1)
                btnVarLoad.Enabled = True
                Exit Sub

            End If

        End If

        ' Both grids must have rows. The variance grid can be empty when no source row had an
        ' alias code.
        If Not grdFinal.RowCount = 0 And Not grdVariance.RowCount = 0 Then
            lblStatusInfo.Text = "Calculating variance."
            Application.DoEvents()
            ' These are grid-side expressions. With 8 counted, 10 on hand and a cost of 15.50,
            ' VR_QTYVAR is -2 and VR_COSTVAR is -31.00. The cost expression reads VR_QTYVAR, so it
            ' is set second.
            Me.grdVariance.Columns("VR_QTYVAR").Expression = "VR_FN_QTYONHAND - VR_PL_QTYONHAND"
            Me.grdVariance.Columns("VR_COSTVAR").Expression = "VR_PM_CURRENTCOSTPRICE * VR_QTYVAR"
            prgStatus.Maximum = grdVariance.RowCount
            intCountDown = grdVariance.RowCount + 1
            prgStatus.Value1 = 0
            intProgressCounter = 0
            Dim intQtyVarTot As Integer
            Dim intCostVarTot As Integer

            For intRow = 0 To grdVariance.RowCount - 1
                ' CInt rounds each cell to a whole number before adding, using banker's rounding
                ' at .5. For example, a row cost variance of -31.50 contributes -32.
                intQtyVarTot = intQtyVarTot + CInt(grdVariance.Rows(intRow).Cells("VR_QTYVAR").Value)
                intCostVarTot = intCostVarTot + CInt(grdVariance.Rows(intRow).Cells("VR_COSTVAR").Value)
                intCountDown = intCountDown - 1
                lblStatusInfo.Text = intCountDown & " Calculating variance."
                intProgressCounter = intProgressCounter + 1

                If intProgressCounter > grdVariance.RowCount Then
                    prgStatus.Value1 = grdVariance.RowCount

                Else
                    prgStatus.Value1 = intProgressCounter

                End If
                Application.DoEvents()

            Next
            intProgressCounter = 0
            prgStatus.Value1 = 0
            intCountDown = 0
            txtUnitTot.Text = intQtyVarTot
            ' The custom format is applied to the whole-number cost total built in the loop.
            txtCostTot.Text = Format(intCostVarTot, "R ###,###.##")
            ' Validate and EndEdit push pending grid edits into DSObdeRa before Update writes the
            ' VARIANCE changes to the database.
            Validate()
            ' EndEdit commits the current binding source row before Update sends the VARIANCE
            ' changes.
            VARIANCEBindingSource.EndEdit()
            VARIANCETableAdapter.Update(DSObdeRa)
            VARIANCEBindingSource.MoveFirst()

            Dim columnCost = TryCast(grdVariance.Columns("VR_PM_CURRENTCOSTPRICE"), Telerik.WinControls.UI.GridViewDecimalColumn)
            columnCost.FormatString = "{0:C}"
            ' The en-ZA culture supplies the currency symbol and separators for {0:C}, and
            ' NullValue shows 0 in cells with no value.
            columnCost.FormatInfo = CultureInfo.CreateSpecificCulture("en-ZA")
            columnCost.NullValue = 0

            Dim columnVar = TryCast(grdVariance.Columns("VR_COSTVAR"), Telerik.WinControls.UI.GridViewDecimalColumn)
            columnVar.FormatString = "{0:C}"
            columnVar.FormatInfo = CultureInfo.CreateSpecificCulture("en-ZA")
            columnVar.NullValue = 0

            grdVariance.MasterTemplate.AutoExpandGroups = True
            grdVariance.GroupDescriptors.Clear()
            ' Rows are grouped by VR_GROUP, the product code copied at insert time. Groups open
            ' expanded because AutoExpandGroups is set first.
            grdVariance.GroupDescriptors.Add(New GridGroupByExpression("Item Code Group By VR_GROUP"))
            grdVariance.MasterTemplate.ShowTotals = True
            Dim sumItem As GridViewSummaryItem = New GridViewSummaryItem("VR_QTYVAR", "{0}", GridAggregateFunction.Sum)
            Dim CostItem As GridViewSummaryItem = New GridViewSummaryItem("VR_COSTVAR", "{0:C}", GridAggregateFunction.Sum)
            Dim sumItemUnit As GridViewSummaryItem = New GridViewSummaryItem("VR_PL_QTYONHAND", "{0}", GridAggregateFunction.Sum)
            Dim sumItemFin As GridViewSummaryItem = New GridViewSummaryItem("VR_FN_QTYONHAND", "{0}", GridAggregateFunction.Sum)
            ' Uses the first row's cost price in each group rather than a sum.
            Dim CostItemMax As GridViewSummaryItem = New GridViewSummaryItem("VR_PM_CURRENTCOSTPRICE", "{0:C}", GridAggregateFunction.First)
            Dim summary As GridViewSummaryRowItem = New GridViewSummaryRowItem(New GridViewSummaryItem() {sumItem, CostItem, sumItemUnit, sumItemFin, CostItemMax})
            grdVariance.SummaryRowsTop.Add(summary)

        Else
            RadMessageBox.Show("Stocktake data not complete.", "Error", MessageBoxButtons.OK, RadMessageIcon.Error, MessageBoxDefaultButton.Button1)
        End If

        ' Reached from both the success path and the "not complete" path, so the button is
        ' re-enabled either way.
        prgStatus.Value1 = 0
        btnVarLoad.Enabled = True
        lblStatusInfo.Text = "Ready."
    End Sub

    Private Sub btnVarExport_Click(sender As Object, e As EventArgs) Handles btnVarExport.Click
        ' Yes exports the grid with its current grouping and summary rows. No removes the grouping
        ' for a flat export, then restores the VR_GROUP grouping.
        If RadMessageBox.Show("Do you want to export totals?", "Question", MessageBoxButtons.YesNo, RadMessageIcon.Question, MessageBoxDefaultButton.Button1) = DialogResult.Yes Then
            lblStatusInfo.Text = "Writing Excel file."
            Application.DoEvents()
            Dim exporter As ExportToExcelML = New ExportToExcelML(Me.grdVariance)

            ' The old file is deleted first. If that fails, for example because it is open in a
            ' spreadsheet, the handler stops with a message, nothing is exported, and the status
            ' stays at "Writing Excel file.".
            If My.Computer.FileSystem.FileExists(Me.strShopDir & "\variance.xlsx") Then
                Try
                    My.Computer.FileSystem.DeleteFile(Me.strShopDir & "\variance.xlsx")
                Catch ex As Exception
                    RadMessageBox.Show("File in use or open in another program. Please close and retry export.", "Error", MessageBoxButtons.OK, RadMessageIcon.Error, MessageBoxDefaultButton.Button1)
                    Exit Sub
                End Try

            End If
            exporter.FileExtension = "xlsx"
            exporter.HiddenColumnOption = Telerik.WinControls.UI.Export.HiddenOption.DoNotExport
            ' The path is passed without an extension; FileExtension adds xlsx, matching the name
            ' deleted above.
            exporter.RunExport(Me.strShopDir & "\variance")

        Else
            lblStatusInfo.Text = "Writing Excel file."
            Application.DoEvents()
            Dim exporter As ExportToExcelML = New ExportToExcelML(Me.grdVariance)

            If My.Computer.FileSystem.FileExists(Me.strShopDir & "\variance.xlsx") Then
                Try
                    My.Computer.FileSystem.DeleteFile(Me.strShopDir & "\variance.xlsx")
                Catch ex As Exception
                    RadMessageBox.Show("File in use or open in another program. Please close and retry export.", "Error", MessageBoxButtons.OK, RadMessageIcon.Error, MessageBoxDefaultButton.Button1)
                    Exit Sub
                End Try


            End If

            grdVariance.GroupDescriptors.Clear()
            exporter.FileExtension = "xlsx"
            exporter.HiddenColumnOption = Telerik.WinControls.UI.Export.HiddenOption.DoNotExport
            exporter.RunExport(Me.strShopDir & "\variance")
            ' Groups come back collapsed here, unlike the load and Group paths, which expand them.
            grdVariance.MasterTemplate.AutoExpandGroups = False
            grdVariance.GroupDescriptors.Clear()
            grdVariance.GroupDescriptors.Add(New GridGroupByExpression("Item Code Group By VR_GROUP"))

        End If
    End Sub

    Private Sub grdVariance_GroupSummaryEvaluate(ByVal sender As Object, ByVal e As GroupSummaryEvaluationEventArgs) Handles grdVariance.GroupSummaryEvaluate
        ' Only the summary item named VR_GROUP is reformatted. For example, a group of 4 rows
        ' shows its value followed by ": Item Count:4".
        If e.SummaryItem.Name = "VR_GROUP" Then
            Dim count As Integer = e.Group.ItemCount
            e.FormatString = String.Format("{0}: Item Count:{1}", e.Value, count)
            lblStatusInfo.Text = "Ready."
        End If
    End Sub

    Private Sub btnGroup_Click(sender As Object, e As EventArgs) Handles btnGroup.Click
        ' The button caption doubles as the toggle state. Ungrouping also hides totals, and
        ' grouping again here doesn't turn them back on; only the variance load sets ShowTotals.
        If btnGroup.Text = "Group" Then
            grdVariance.MasterTemplate.AutoExpandGroups = True
            grdVariance.GroupDescriptors.Clear()
            grdVariance.GroupDescriptors.Add(New GridGroupByExpression("Item Code Group By VR_GROUP"))
            btnGroup.Text = "Ungroup"

        Else
            grdVariance.MasterTemplate.ShowTotals = False
            grdVariance.GroupDescriptors.Clear()
            btnGroup.Text = "Group"

        End If
    End Sub

    Private Sub btnExpand_Click(sender As Object, e As EventArgs) Handles btnExpand.Click
        Dim intGroup As Integer

        ' The caption holds the toggle state, and each loop covers every group in
        ' grdVariance.Groups.
        If btnExpand.Text = "Expand" Then
            btnExpand.Text = "Collapse"
            For intGroup = 0 To grdVariance.Groups.Count - 1
                grdVariance.Groups(intGroup).Expand()
            Next
        Else
            btnExpand.Text = "Expand"
            For intGroup = 0 To grdVariance.Groups.Count - 1
                grdVariance.Groups(intGroup).Collapse()
            Next
        End If
    End Sub

    Private Sub btnDeleteFin_Click(sender As Object, e As EventArgs) Handles btnDeleteFin.Click
        Dim intItem As Integer
        Dim strBinDel As String

        ' An empty bin text stops here with a message and no database call.
        If Not (Me.cbxBinDelFin.Text = "") Then
            If RadMessageBox.Show("Are you sure you want to delete " & Me.cbxBinDelFin.Text & " ?", "Question", MessageBoxButtons.YesNo, RadMessageIcon.Question, MessageBoxDefaultButton.Button1) = DialogResult.Yes Then
                lblStatusInfo.Text = "Deleting Bin " & Me.cbxBinDelFin.Text & "."
                Application.DoEvents()
                Dim objcon As New FbConnection(csObdera)
                ' This replaces the connection string given to the constructor with the one from
                ' application settings.
                objcon.ConnectionString = My.Settings.CSObdeRa
                objcon.Open()
                Try
                    Dim objCmd = New FbCommand
                    objCmd.Connection = objcon
                    ' Removes every FINAL row in that bin, whatever the product, so none of its
                    ' counts reach the next variance load.
                    objCmd.CommandText = "delete from FINAL where FN_BINCODE=@bin"
                    objCmd.Parameters.AddWithValue("@bin", Me.cbxBinDelFin.Text)
                    objCmd.ExecuteNonQuery()

                Finally
                    objcon.Close()
                    ' The refill sits in Finally, so grdFinal is reloaded from the database even
                    ' if the delete throws.
                    Me.FINALTableAdapter.Fill(Me.DSObdeRa.FINAL)
                    Me.FINALTableAdapter.Dispose()

                End Try

                strBinDel = Me.cbxBinDelFin.Text

                ' Walks backwards so RemoveAt doesn't shift entries not yet checked. Every match
                ' is removed because the refresh handler adds one entry per FINAL row, so a bin
                ' can appear many times.
                For intItem = Me.cbxBinDelFin.Items.Count - 1 To 0 Step -1
                    If Me.cbxBinDelFin.Items(intItem).Text = strBinDel Then
                        Me.cbxBinDelFin.Items.RemoveAt(intItem)
                    End If
                Next

                Me.cbxBinDelFin.Text = ""

            End If
        Else
            RadMessageBox.Show("Please select a bin number before deleting", "Error", MessageBoxButtons.OK, RadMessageIcon.Error, MessageBoxDefaultButton.Button1)
        End If
        prgStatus.Value1 = 0
        lblStatusInfo.Text = "Ready."

    End Sub

    Private Sub btnRefreshFin_Click(sender As Object, e As EventArgs) Handles btnRefreshFin.Click
        Dim intItem As Integer

        ' Empties the list back to front before it is rebuilt from the database.
        For intItem = Me.cbxBinDelFin.Items.Count - 1 To 0 Step -1
            Me.cbxBinDelFin.Items.RemoveAt(intItem)

        Next

        Me.cbxBinDelFin.Text = ""
        Dim t As DSObdeRa.FINALDataTable = Me.FINALTableAdapter.GetData()

        Try
            Dim Row As DataRow
            For Each Row In t.Rows
                ' Rows with a null bin code are skipped. Every other row adds its code, duplicates
                ' included.
                If Not (IsDBNull(Row.Item("FN_BINCODE"))) Then
                    Me.cbxBinDelFin.Items.Add(Row.Item("FN_BINCODE").ToString)
                End If

            Next

        Catch ex As Exception
            ' On failure the table is disposed and the full exception text is shown; the first-row
            ' selection below is skipped.
            t.Dispose()
            lblStatusInfo.Text = "Ready."
            Application.DoEvents()
            RadMessageBox.Show(ex.ToString, "Error", MessageBoxButtons.OK, RadMessageIcon.Error, MessageBoxDefaultButton.Button1)
            Exit Sub
        End Try
        t.Dispose()
        ' Reached only after the list has been rebuilt without error.
        grdFinal.GridNavigator.SelectFirstRow()
        lblStatusInfo.Text = "Ready."

    End Sub

End Class
