' Finalises and exports the counts on the main stocktake form, and also handles bin-entry
' toggling, pre-count saving and grid navigation. Finalise runs only when booValidate is True and
' the alien, over and under summaries allow it. It writes zone edits back, runs a Firebird MERGE
' from ZONES into FINAL, marks bins found in FINAL as done, then saves pre-count data, clears
' zones and saves FINAL. Export writes product-code,quantity lines to the stock file, reads them
' back and totals them per code, then rewrites the file and can copy it elsewhere. Long loops
' reset prgStatus, advance it once per row and call Application.DoEvents so the form keeps
' repainting.
Imports System.Data.OleDb
Imports FirebirdSql.Data.FirebirdClient
Imports Telerik.WinControls
Imports Telerik.WinControls.Data
Imports System.Management
Imports Microsoft
Imports Telerik.WinControls.UI
Partial Public Class ObdeRaMainForm
    Inherits Telerik.WinControls.UI.ShapedForm

    Private Sub btnBinCancel_Click(sender As Object, e As EventArgs) Handles btnBinCancel.Click
        ' Disabled quantity entry is only re-enabled while the zone panel is hidden. blnButBin and
        ' the button image follow the enabled state.
        If txtBinQty.Enabled = False Then
            If DocZone.DockState = Telerik.WinControls.UI.Docking.DockState.Hidden Then
                txtBinQty.Enabled = True
                txtZoneQty.Enabled = True
                btnZones.Enabled = True

                blnButBin = True
                btnBinCancel.Image = My.Resources.Default_16x16
            Else
                RadMessageBox.Show("Finish zone changes by clicking done.", "Error", MessageBoxButtons.OK, RadMessageIcon.Error, MessageBoxDefaultButton.Button1)
            End If
        Else
            ' Locking does not depend on the zone panel: a click while the box is enabled always
            ' disables all three controls.
            txtBinQty.Enabled = False
            txtZoneQty.Enabled = False
            btnZones.Enabled = False

            blnButBin = False
            Me.btnBinCancel.Image = My.Resources.Error_16x16
        End If
    End Sub

    Private Sub mnuHelpAbout_Click(sender As System.Object, e As System.EventArgs) Handles mnuHelpAbout.Click
        'About information
        Dim strVersion As String = "nothing"

        ' Network-deployed builds report the deployment version with a "v" prefix and other builds
        ' report the assembly version with "dv", so the two can be told apart; the initial
        ' "nothing" is always replaced.
        If My.Application.IsNetworkDeployed = True Then
            strVersion = String.Format("v{0}", My.Application.Deployment.CurrentVersion.ToString())
        Else
            strVersion = String.Format("dv{0}", My.Application.Info.Version.ToString())
        End If
        RadMessageBox.Show("Harbor Goods Stocktake System for Integrity." & ControlChars.CrLf & "Version : " & strVersion, "About", MessageBoxButtons.OK, RadMessageIcon.Info, MessageBoxDefaultButton.Button1)
    End Sub

    Private Sub btnPreCountSave_Click(sender As System.Object, e As System.EventArgs) Handles btnPreCountSave.Click
        'Saves the current information and repopulates the pre-count grid
        Try
            ' Validate commits the edit pending in the focused control and EndEdit pushes the
            ' current bound row into the dataset. Both must run before Update, or the last edit
            ' would not be written.
            Me.Validate()
            Me.ZONESBindingSource.EndEdit()
            Me.ZONESTableAdapter.Update(Me.DSObdeRa)
            ' The refill reloads ZONES from the database, so the grid shows what was actually
            ' stored.
            Me.ZONESTableAdapter.Fill(Me.DSObdeRa.ZONES)
            RadMessageBox.Show("Save Successful", "Information", MessageBoxButtons.OK, RadMessageIcon.Info, MessageBoxDefaultButton.Button1)
        Catch ex As Exception
            RadMessageBox.Show("Save Failed" & vbCrLf & ex.ToString, "Error", MessageBoxButtons.OK, RadMessageIcon.Error, MessageBoxDefaultButton.Button1)
        Finally
            ' These resets run whether or not the save succeeded. They re-enable the action
            ' buttons, including the transfer button on the download form, and return the status
            ' to Ready.
            prgStatus.Value1 = 0
            btnValidate.Enabled = True
            btnFinalise.Enabled = True
            btnPreCountSave.Enabled = True
            btnDelete.Enabled = True
            btnPreCountClear.Enabled = True
            ObdeRaDownloadForm.btnTransfer.Enabled = True

            lblStatusInfo.Text = "Ready."

            Application.DoEvents()
        End Try
    End Sub

    Private Sub btnPreCountFirst_Click(sender As System.Object, e As System.EventArgs)
        ' Full-row selection is set before moving so the navigator highlights the whole row rather
        ' than one cell; the other three navigation handlers do the same.
        Me.grdPreCount.SelectionMode = GridViewSelectionMode.FullRowSelect
        Me.grdPreCount.GridNavigator.SelectFirstRow()
    End Sub

    Private Sub btnPreCountBack_Click(sender As System.Object, e As System.EventArgs)
        Me.grdPreCount.SelectionMode = GridViewSelectionMode.FullRowSelect
        Me.grdPreCount.GridNavigator.SelectPreviousRow(1)
    End Sub

    Private Sub btnPreCountNext_Click(sender As System.Object, e As System.EventArgs)
        Me.grdPreCount.SelectionMode = GridViewSelectionMode.FullRowSelect
        Me.grdPreCount.GridNavigator.SelectNextRow(1)
    End Sub

    Private Sub btnPreCountLast_Click(sender As System.Object, e As System.EventArgs)
        Me.grdPreCount.SelectionMode = GridViewSelectionMode.FullRowSelect
        Me.grdPreCount.GridNavigator.SelectLastRow()
    End Sub

    Private Sub cbxSummaryMisBin_SelectedIndexChanged(sender As System.Object, e As Telerik.WinControls.UI.Data.PositionChangedEventArgs) Handles cbxSummaryMisBin.SelectedIndexChanged
        'Helps user change zones according to changes in bin location
        Dim drTemp As DataRow
        ' The first BINS row whose bin code equals the combo text sets the zone box. If no row
        ' matches, the zone box keeps its previous text.
        Dim dtTemp As DataTable

        dtTemp = Me.BINSTableAdapter.GetData

        For Each drTemp In dtTemp.Rows
            If drTemp("BN_BINCODE").ToString = cbxSummaryMisBin.Text Then
                txtSummaryZoneLoc.Text = drTemp("BN_ZONECODE").ToString
                Exit Sub
            End If
        Next
    End Sub

    Private Sub cbxSummaryMisBin_SelectedValueChanged(sender As Object, e As EventArgs) Handles cbxSummaryMisBin.SelectedValueChanged
        'Helps user change zones according to changes in bin location
        Dim drTemp As DataRow
        Dim dtTemp As DataTable

        ' This does the same lookup as the index-changed handler, so the zone follows the combo on
        ' either event; both read BINS from the database on every change.
        dtTemp = Me.BINSTableAdapter.GetData

        For Each drTemp In dtTemp.Rows
            If drTemp("BN_BINCODE").ToString = cbxSummaryMisBin.Text Then
                txtSummaryZoneLoc.Text = drTemp("BN_ZONECODE").ToString
                Exit Sub
            End If
        Next
    End Sub

    Private Sub btnFinalise_Click(sender As System.Object, e As System.EventArgs) Handles btnFinalise.Click
        'Merges data into the final table
        Dim sqlConnection1 As New FbConnection(csObdera)
        Dim intProgress As Integer = 0

        intProgress = 0
        prgStatus.Value1 = 0
        ' The progress maximum is the pre-count row count, matching the zero-bin scan below.
        prgStatus.Maximum = grdPreCount.RowCount

        ' Finalising requires booValidate to be True. The normal path sets it back to False at the
        ' end, so each finalise needs a fresh validation.
        If booValidate = True Then
            btnFinalise.Enabled = False
            intRowMem = 0

            ' This is a string comparison, not a numeric one: "1" or "5" blocks finalising, while
            ' "0" and an empty box do not.
            If txtSummaryAlien.Text > "0" Then
                RadMessageBox.Show("Not all aliens have been cleared." & vbCrLf & "Please validate before clicking final.", "Information", MessageBoxButtons.OK, RadMessageIcon.Info, MessageBoxDefaultButton.Button1)
                Exit Sub
            End If

            ' Val reads the leading number, so an empty box counts as 0. Up to two over-quantity
            ' lines are tolerated; three or more stop the finalise.
            If Val(txtSummaryOver.Text) > 2 Then
                RadMessageBox.Show("Over quantities more than 2." & vbCrLf & "please validate before clicking final.", "Error", MessageBoxButtons.OK, RadMessageIcon.Error, MessageBoxDefaultButton.Button1)
                Exit Sub
            End If

            If Val(txtSummaryUnder.Text) > 2 Then
                RadMessageBox.Show("Under quantities more than 2." & vbCrLf & "please validate before clicking final.", "Error", MessageBoxButtons.OK, RadMessageIcon.Error, MessageBoxDefaultButton.Button1)
                Exit Sub
            End If

            lblStatusInfo.Text = "Checking for zero bin value."
            Application.DoEvents()

            ' The scan stops at the first pre-count row whose bin quantity converts to 0. It
            ' selects that row so the user can correct it and start again.
            For xcount = 0 To grdPreCount.RowCount - 1
                If CInt(grdPreCount.Rows(xcount).Cells("ZN_BINQTY").Value) = 0 Then
                    grdPreCount.Rows(xcount).Cells("ZN_BINQTY").Value = 0
                    RadMessageBox.Show("Zero bin values found, please correct and restart finalise.", "Error", MessageBoxButtons.OK, RadMessageIcon.Error, MessageBoxDefaultButton.Button1)
                    grdPreCount.GridNavigator.SelectRow(grdPreCount.Rows(xcount))
                    Exit Sub
                End If

                intProgress = intProgress + 1

                prgStatus.Value1 = intProgress

                Application.DoEvents()
            Next

            intProgress = 0
            prgStatus.Value1 = 0

            ' Grid edits to zones are written back before the MERGE, because the MERGE reads the
            ' ZONES table in the database, not the grid.
            Me.Validate()
            Me.ZONESBindingSource.EndEdit()
            Me.ZONESTableAdapter.Update(Me.DSObdeRa)
            Me.ZONESTableAdapter.Fill(Me.DSObdeRa.ZONES)

            lblStatusInfo.Text = "Transfering data to final."
            Application.DoEvents()

            ' The Finally closes the connection and reloads FINAL even if the MERGE throws; the
            ' exception still leaves the handler.
            sqlConnection1.Open()

            Try
                Dim sqlCmdMerge As New FbCommand()
                sqlCmdMerge.Connection = sqlConnection1
                ' Rows match on product code plus bin code. On a match, the zone quantity is added
                ' to the final quantity, with a null final quantity counted as 0: for example,
                ' FINAL 5 and ZONES 3 give 8. Unmatched zone rows are inserted with all their
                ' columns. Re-running on the same ZONES rows would add their quantities again;
                ' ZONES is cleared by ClearZone further down.
                sqlCmdMerge.CommandText = "MERGE INTO FINAL" &
                " USING ZONES" &
                " ON FN_PRODUCTCODE = ZN_PRODUCTCODE AND" &
                " FN_BINCODE = ZN_BINCODE" &
                " WHEN MATCHED THEN" &
                " UPDATE SET FN_PRODUCTQTY=(CAST(COALESCE(FN_PRODUCTQTY, 0) AS INTEGER) + CAST(ZN_PRODUCTQTY AS INTEGER))" &
                " WHEN NOT MATCHED THEN" &
                " INSERT (FN_ZONECODE, FN_BINCODE, FN_BINQTY, FN_PRODUCTCODE, FN_PRODUCTQTY, FN_STATUS, FN_DONE, FN_ALIEN)" &
                " VALUES (ZN_ZONECODE, ZN_BINCODE, ZN_BINQTY, ZN_PRODUCTCODE, ZN_PRODUCTQTY, ZN_STATUS, ZN_DONE, ZN_ALIEN)"

                sqlCmdMerge.ExecuteNonQuery()

            Finally
                sqlConnection1.Close()

                ' FINAL is reloaded from the database before grdFinal is scanned in the bin loop
                ' below.
                Me.FINALTableAdapter.Fill(Me.DSObdeRa.FINAL)
            End Try

            Dim connection As New FbConnection(csObdera)
            Dim cmd As New FbCommand()
            Dim cmd2 As New FbCommand()
            Dim dt As DataTable
            Dim dr As DataRow

            ' dt is a snapshot of BINS, used to check that a bin code exists before it is marked
            ' done.
            dt = Me.BINSTableAdapter.GetData
            connection.Open()

            prgStatus.Value1 = 0
            intProgress = 0

            prgStatus.Maximum = grdFinal.Rows.Count

            lblStatusInfo.Text = "Checking missing bins."
            Application.DoEvents()

            'Checks each row to see what bins were done and clears them
            For intRow As Integer = 0 To grdFinal.RowCount - 1
                ' ToList iterates a copy of the items, so removing from the combo inside the loop
                ' is allowed. For example, with A1 and A2 missing and A1 present in FINAL, the
                ' list drops to A2 and the count box shows 1.
                For Each items In cbxSummaryMisBin.Items.ToList
                    If items.ToString = grdFinal.Rows(intRow).Cells("FN_BINCODE").Value.ToString Then
                        cbxSummaryMisBin.Items.Remove(items)
                        txtSummaryMisBin.Text = cbxSummaryMisBin.Items.Count
                        Application.DoEvents()

                        For Each dr In dt.Rows
                            If items.ToString = dr("BN_BINCODE").ToString Then
                                ' The two commands are reused across iterations, and their
                                ' parameters are cleared each time so only one @BINCODE is bound.
                                ' BN_DONE in BINS and FN_DONE in FINAL are both set to '1' for
                                ' that bin code.
                                cmd.Connection = connection
                                cmd2.Connection = connection
                                cmd.CommandText = "update BINS set BN_DONE='1' where BN_BINCODE=@BINCODE"
                                cmd2.CommandText = "update FINAL set FN_DONE='1' where FN_BINCODE=@BINCODE"
                                cmd.Parameters.Clear()
                                cmd.Parameters.AddWithValue("@BINCODE", items.ToString)
                                cmd2.Parameters.Clear()
                                cmd2.Parameters.AddWithValue("@BINCODE", items.ToString)
                                cmd.ExecuteNonQuery()
                                cmd2.ExecuteNonQuery()

                            End If
                        Next dr
                    End If
                Next items

                intProgress = intProgress + 1

                prgStatus.Value1 = intProgress

                Application.DoEvents()
            Next

            connection.Close()
            dt.Dispose()

            lblStatusInfo.Text = "Saving Pre-Count data."
            Application.DoEvents()

            Try
                ' SavePreCount runs before ClearZone, so the pre-count data is saved before the
                ' zone table is emptied. docFinal is docked again if hidden and then brought to
                ' the front.
                SavePreCount()

                lblStatusInfo.Text = "Saving Pre-Count data."
                Application.DoEvents()

                If docFinal.DockState = Telerik.WinControls.UI.Docking.DockState.Hidden Then
                    Me.dockMain.AddDocument(docFinal)
                End If

                docFinal.Select()
            Catch ex As Exception
                RadMessageBox.Show("Pre-Count save failed" & vbCrLf & ex.ToString, "Error", MessageBoxButtons.OK, RadMessageIcon.Error, MessageBoxDefaultButton.Button1)
            End Try

            Try
                ' ClearZone has its own Try, so a failure there still lets the bin list be cleared
                ' and FINAL be saved.
                ClearZone()
            Catch ex As Exception
                RadMessageBox.Show("Pre-Count save failed" & vbCrLf & ex.ToString, "Error", MessageBoxButtons.OK, RadMessageIcon.Error, MessageBoxDefaultButton.Button1)
            End Try

            ' Removing from the last index down keeps every remaining RemoveAt index valid.
            For xcount = cbxBinDel.Items.Count - 1 To 0 Step -1
                Try
                    cbxBinDel.Items.RemoveAt(xcount)
                Catch ex As Exception
                    RadMessageBox.Show("Bin list could not be cleared" & vbCrLf & ex.ToString, "Error", MessageBoxButtons.OK, RadMessageIcon.Error, MessageBoxDefaultButton.Button1)
                End Try
            Next

            Try
                lblStatusInfo.Text = "Saving Final."
                Application.DoEvents()

                ' Edits made in the final grid are committed and written back, then FINAL is
                ' reloaded.
                Me.Validate()
                Me.FINALBindingSource.EndEdit()
                Me.FINALTableAdapter.Update(Me.DSObdeRa)
                Me.FINALTableAdapter.Fill(Me.DSObdeRa.FINAL)

                lblStatusInfo.Text = "Saving Final Finished."
                Application.DoEvents()
            Catch ex As Exception
                ' On failure the same reset as the normal path runs before the error is shown, so
                ' the form is usable again; the reset below then runs as well.
                cbxBinDel.Text = ""
                booValidate = False
                prgStatus.Value1 = 0
                btnFinalise.Enabled = True
                lblStatusInfo.Text = "Ready."
                Application.DoEvents()
                RadMessageBox.Show(ex.ToString)

            End Try

            ' Clearing booValidate here means the next finalise needs another validation.
            cbxBinDel.Text = ""
            booValidate = False
            prgStatus.Value1 = 0
            btnFinalise.Enabled = True

            lblStatusInfo.Text = "Ready."
        Else
            RadMessageBox.Show("Data not validated. Please validate before finalising", "Error", MessageBoxButtons.OK, RadMessageIcon.Error, MessageBoxDefaultButton.Button1)
        End If
    End Sub

    Private Sub btnPreCountClear_Click(sender As System.Object, e As System.EventArgs) Handles btnPreCountClear.Click
        'Clears the zone table
        ClearZone()

        txtSummaryAlien.Text = "0"
        txtSummaryMisBin.Text = "0"
        txtSummaryOver.Text = "0"
        txtSummaryUnder.Text = "0"

        prgStatus.Value1 = 0
    End Sub

    Private Sub btnFinalExport_Click(sender As System.Object, e As System.EventArgs) Handles btnFinalExport.Click
        'Exports data in the grid to csv
        Dim expcsv As UI.Export.ExportToCSV
        Dim intProgress As Integer = 0

        lblStatusInfo.Text = "Export stock."
        Application.DoEvents()

        ' The shop folder is the stocktake root, plus the shop name, plus today's date with
        ' slashes removed. VB turns a midnight date into its short date text only, so no time part
        ' appears.
        If strShopDir <> strStockTakeDir & cbxShopName.Text & Replace(DateTime.Now.Date, "/", "") Then
            strShopDir = strStockTakeDir & cbxShopName.Text & Replace(DateTime.Now.Date, "/", "")
        End If

        If Not My.Computer.FileSystem.DirectoryExists(strShopDir) Then
            My.Computer.FileSystem.CreateDirectory(strShopDir)
        End If

        ' An existing stock file is deleted first so the rows below start a fresh file. Both
        ' branches write the same rows, each appended by its own WriteAllText call.
        If My.Computer.FileSystem.FileExists(strShopDir & "\" & strStock) Then
            My.Computer.FileSystem.DeleteFile(strShopDir & "\" & strStock)

            prgStatus.Value1 = 0
            intProgress = 0

            prgStatus.Maximum = grdFinal.Rows.Count

            lblStatusInfo.Text = "Writing export file."
            Application.DoEvents()

            If grdFinal.Rows.Count = 0 Then
                RadMessageBox.Show("No data to export.", "Error", MessageBoxButtons.OK, RadMessageIcon.Error, MessageBoxDefaultButton.Button1)
            Else
                'Writes data to the text file one line at a time
                For xcount = 0 To grdFinal.RowCount - 1
                    ' Each row is appended as a newline followed by code,qty, so the file always
                    ' begins with a blank line.
                    My.Computer.FileSystem.WriteAllText(strShopDir & "\" & strStock, Environment.NewLine &
                                                        grdFinal.Rows(xcount).Cells("FN_PRODUCTCODE").Value.ToString & "," & grdFinal.Rows(xcount).Cells("FN_PRODUCTQTY").Value.ToString, True)

                    intProgress = intProgress + 1

                    prgStatus.Value1 = intProgress

                    Application.DoEvents()
                Next
            End If
        Else
            ' With no existing file, the same writes run; appending WriteAllText creates the file
            ' on its first call.
            prgStatus.Value1 = 0
            intProgress = 0

            prgStatus.Maximum = grdFinal.Rows.Count

            lblStatusInfo.Text = "Writing export file."
            Application.DoEvents()

            If grdFinal.Rows.Count = 0 Then
                RadMessageBox.Show("No data to export.", "Error", MessageBoxButtons.OK, RadMessageIcon.Error, MessageBoxDefaultButton.Button1)
            Else
                'Writes data to the text file one line at a time
                For xcount = 0 To grdFinal.RowCount - 1
                    My.Computer.FileSystem.WriteAllText(strShopDir & "\" & strStock, Environment.NewLine &
                                                        grdFinal.Rows(xcount).Cells("FN_PRODUCTCODE").Value.ToString & "," & grdFinal.Rows(xcount).Cells("FN_PRODUCTQTY").Value.ToString, True)

                    intProgress = intProgress + 1

                    prgStatus.Value1 = intProgress

                    Application.DoEvents()
                Next
            End If
        End If

        lblStatusInfo.Text = "Writing csv file."
        Application.DoEvents()

        'Copy the grid to csv
        expcsv = New UI.Export.ExportToCSV(grdFinal)
        ' The whole grid is exported to CSV, hidden columns included, under the name stockcsv in
        ' the shop folder. This is separate from the stock file.
        expcsv.FileExtension = "csv"
        expcsv.HiddenColumnOption = UI.Export.HiddenOption.ExportAlways
        expcsv.RunExport(strShopDir & "\stockcsv")

        lblStatusInfo.Text = "Loading export file."
        Application.DoEvents()

        If My.Computer.FileSystem.FileExists(strShopDir & "\" & strStock) Then
            Dim s As New System.IO.StreamReader(strShopDir & "\" & strStock)
            rtxtComplist.Text = ""

            Dim strBarcode As String = s.ReadLine()

            ' The export above leaves a blank first line, and the loop ends on an empty line. The
            ' blank is therefore replaced with the marker "empty", which the loop skips.
            If strBarcode = "" Then
                strBarcode = "empty"
            End If

            ' At end of file ReadLine returns Nothing, which VB treats as equal to "", so the loop
            ' ends there; a blank line in the middle would also end it.
            Do Until strBarcode = ""
                ' Lines containing BIN or the marker are not copied into rtxtComplist.
                If strBarcode.Contains("BIN") Or strBarcode.Contains("empty") Then
                    strBarcode = s.ReadLine()
                Else
                    If rtxtComplist.Text = "" Then
                        rtxtComplist.Text = strBarcode
                    Else
                        rtxtComplist.AppendText(Environment.NewLine + strBarcode)
                    End If

                    strBarcode = s.ReadLine()
                End If
            Loop
            s.Close()
        Else
            lblStatusInfo.Text = "File not found."
            Application.DoEvents()
            Exit Sub
        End If

        lblStatusInfo.Text = "Compressing export file."
        Application.DoEvents()

        Dim strLine As String
        Dim intQty As Integer
        Dim strLine2 As String
        Dim intQty2 As Integer
        Dim strLine3 As String
        Dim intQty3 As Integer
        Dim strTotQty As String
        Dim strIfLine As String = "0"

        Try
            rtxtComplistHidden.Text = ""

            ' Quantities are totalled per product code, in first-seen order. For example, P1,2
            ' then P2,1 then P1,3 ends as P1,5 and P2,1 in rtxtComplistHidden.
            For Each ln In rtxtComplist.Lines
                If ln.Contains("BIN") Or ln = "" Then
                Else
                    ' A line with no comma makes strSplit(1) throw. The Catch reports it and
                    ' stops, so the raw file is kept as it is.
                    Dim strSplit() As String = ln.Split(","c)

                    strLine = strSplit(0)
                    ' The quantity text is converted implicitly to Integer, so a non-numeric
                    ' quantity throws into the Catch below.
                    intQty = strSplit(1)

                    If rtxtComplistHidden.Text = "" Then
                        rtxtComplistHidden.Text = ln
                    Else
                        ' This first pass only records in strIfLine whether the code already
                        ' exists. The second pass rewrites that line, and the flag is reset to "0"
                        ' afterwards.
                        For Each ln2 In rtxtComplistHidden.Lines
                            Dim strSplit2() As String = ln2.Split(","c)

                            strLine3 = strSplit2(0)
                            intQty3 = strSplit2(1)

                            If strLine3 = strLine Then
                                strIfLine = "1"
                            End If
                        Next ln2

                        If strIfLine = "1" Then
                            For Each ln3 In rtxtComplistHidden.Lines

                                Dim strSplit3() As String = ln3.Split(","c)

                                strLine2 = strSplit3(0)
                                intQty2 = strSplit3(1)

                                If strLine2 = strLine Then
                                    ' This is integer addition stored as text: quantities 2 and 3
                                    ' give "5".
                                    strTotQty = intQty2 + intQty
                                    ' The existing line for that product is rewritten in place
                                    ' with the running total; only that whole line, not text in
                                    ' other lines that merely contains it.
                                    Dim sumLines() As String = rtxtComplistHidden.Lines
                                    sumLines(Array.IndexOf(sumLines, ln3)) = strLine2 & "," & strTotQty
                                    rtxtComplistHidden.Lines = sumLines
                                End If
                            Next ln3
                            strIfLine = "0"
                        Else
                            rtxtComplistHidden.AppendText(Environment.NewLine + ln)
                        End If
                    End If
                End If
            Next ln
        Catch ex As Exception
            RadMessageBox.Show("Compressing error " & ex.ToString, "Error", MessageBoxButtons.OK, RadMessageIcon.Error, MessageBoxDefaultButton.Button1)
            Exit Sub
        Finally
            ' The Finally clears the working values even after the Catch exits.
            strLine2 = ""
            intQty2 = 0
            strLine = ""
            intQty = 0
            strLine3 = ""
            intQty3 = 0
            strTotQty = ""
            strIfLine = "0"
        End Try

        ' The raw stock file is replaced by the totalled text. If no file exists, the totalled
        ' text is saved only when it is not empty.
        If My.Computer.FileSystem.FileExists(strShopDir & "\" & strStock) Then
            My.Computer.FileSystem.DeleteFile(strShopDir & "\" & strStock)

            ' PlainText saves without RTF markup, so the stock file keeps its code,qty lines.
            rtxtComplistHidden.SaveFile(strShopDir & "\" & strStock, RichTextBoxStreamType.PlainText)
        Else
            If rtxtComplistHidden.Text <> "" Then
                rtxtComplistHidden.SaveFile(strShopDir & "\" & strStock, RichTextBoxStreamType.PlainText)
            Else
                lblStatusInfo.Text = "No data downloaded, nothing to create!"
                Application.DoEvents()
                Exit Sub
            End If
        End If

        lblStatusInfo.Text = "Stock File Created."
        Application.DoEvents()

        ' Answering Yes opens a save dialog preset to stkcount.txt. The local stock file is then
        ' copied to the chosen path, overwriting any existing file; cancelling the dialog skips
        ' the copy.
        If RadMessageBox.Show("Do you want to transfer the export file to the shop pc?", "Question", MessageBoxButtons.YesNo, RadMessageIcon.Question, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then
            'Choose file dialog
            SFD = New SaveFileDialog
            SFD.Title = "Select the remote stocktake folder"
            SFD.InitialDirectory = "c:\"
            SFD.Filter = "Stocktake File|stkcount.txt"
            SFD.FileName = "stkcount.txt"
            If SFD.ShowDialog() = Windows.Forms.DialogResult.OK Then
                'Copy file to location
                If My.Computer.FileSystem.FileExists(strShopDir & "\" & strStock) = True Then
                    lblStatusInfo.Text = "Copy stocktake file to remote pc."
                    Application.DoEvents()

                    My.Computer.FileSystem.CopyFile(strShopDir & "\" & strStock, SFD.FileName, True)
                Else
                    RadMessageBox.Show("Stocktake file not found on local pc.", "Error", MessageBoxButtons.OK, RadMessageIcon.Error, MessageBoxDefaultButton.Button1)
                    ' This exit leaves the progress bar and status text as they are, without the
                    ' reset below.
                    Exit Sub
                End If
            End If
        Else
            'No transfer to remote pc required.
        End If

        ' After a completed export, with or without the copy, the progress bar and status are
        ' reset to Ready.
        prgStatus.Value1 = 0
        lblStatusInfo.Text = "Ready."
    End Sub


End Class
