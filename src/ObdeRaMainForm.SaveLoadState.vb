' Saves and restores the progress of a stocktake on the main form. Saving is allowed only after
' the start button has been disabled. It appends a text file under a folder for the shop and the
' day: six marker/value pairs for shop group, shop name, zone and bin quantities and staff times,
' then five sections copied row by row from the pre-count, SOH before, SOH after, sale/return and
' final grids. It then replaces the SAVESTATE row for the current stocktake code and enables the
' validate, finalise and related buttons. Loading reads back only the shop name and the zone and
' bin quantities from that SAVESTATE row, not the file, and a third handler shows the database
' location cut out of the connection string setting.
Option Explicit On
Option Infer Off
Imports FirebirdSql.Data.FirebirdClient
Imports System.Management
Imports System.IO
Imports Telerik.WinControls

Partial Public Class ObdeRaMainForm
    Inherits Telerik.WinControls.UI.ShapedForm

#Region " Declarations "

#End Region

#Region " Form Code "

    ''' <summary>
    ''' Blank form fields are swapped for placeholders before writing and swapped back afterwards,
    ''' so neither the file nor the SAVESTATE row holds an empty value for them. The file path is
    ''' rebuilt from cbxShopName.Text on every write call, so all writes go to one file only as long
    ''' as that text stays the same during the save.
    ''' </summary>
    Private Sub mnuFileSaveState_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFileSaveState.Click

        lblStatusInfo.Text = "Saving state."

        ' The folder name is strStockTakeDir, the shop name and today's date text run together,
        ' with the date's slashes removed. For example, a date shown as 05/06/2024 adds 05062024,
        ' so each shop gets a new folder each day. The date text follows the current culture's
        ' format.
        If Not strShopDir = (strStockTakeDir + cbxShopName.Text) + Replace(DateTime.Now.Date, "/", "") Then
            strShopDir = (strStockTakeDir + cbxShopName.Text) + Replace(DateTime.Now.Date, "/", "")
        End If

        ' CreateDirectory also makes any missing parent folders, so the appends below always have
        ' a folder to write into.
        If My.Computer.FileSystem.DirectoryExists(strShopDir) = False Then
            My.Computer.FileSystem.CreateDirectory(strShopDir)
        End If

        ' A disabled start button is taken as the sign that the stocktake has been set. Otherwise
        ' nothing is written, and the Else branch at the end tells the user why.
        If btnStart.Enabled = False Then

            ' iLoop counts the rows written in the current section and drives the progress bar; X
            ' is the grid row index.
            Dim iLoop As Integer
            Dim X As Integer

            iLoop = 0

            ' These marker lines are written before each value or section, so a reader of the file
            ' can find each part by its marker rather than by its position.
            Dim strShopGroup As String
            strShopGroup = "#Shop Group"

            Dim strShopName As String
            strShopName = "#Shop Name"

            Dim strZone As String
            strZone = "#Zone"

            Dim strBin As String
            strBin = "#Bin"

            Dim strStaffStart As String
            strStaffStart = "#Staff Start"

            Dim strStaffStop As String
            strStaffStop = "#Staff Stop"

            Dim strPreCount As String
            strPreCount = "#PreCount"

            Dim strSOHStart As String
            strSOHStart = "#SOHStart"

            Dim strSOHStop As String
            strSOHStop = "#SOHStop"

            Dim strSales As String
            strSales = "#Sales"

            Dim strFinal As String
            strFinal = "#Final"

            ' Placeholders stand in for blank fields so that every value line has text. The shop
            ' name placeholder also becomes part of the file name built below, although strShopDir
            ' was already built from the blank name.
            If cbxShopGroup.Text = "" Then
                cbxShopGroup.Text = "None Selected"
            End If

            If cbxShopName.Text = "" Then
                cbxShopName.Text = "None Selected"
            End If

            If txtZoneQty.Text = "" Then
                txtZoneQty.Text = "0"
            End If

            If txtBinQty.Text = "" Then
                txtBinQty.Text = "0"
            End If

            If dattimStaffStart.Text = "" Then
                dattimStaffStart.Text = "0"
            End If

            If dattimStaffStop.Text = "" Then
                dattimStaffStop.Text = "0"
            End If


            ' Both branches write the same content; this one first deletes an older file for the
            ' same shop and day, so the appends start from an empty file. Each WriteAllText call
            ' with append True opens, appends to and closes the file on its own.
            If My.Computer.FileSystem.FileExists(strShopDir + "\" + cbxShopName.Text + strState) Then

                My.Computer.FileSystem.DeleteFile(strShopDir + "\" + cbxShopName.Text + strState)

                ' The first write has no leading newline, so the file starts with the #Shop Group
                ' marker. Every later value begins with a newline, so the file ends without one.
                My.Computer.FileSystem.WriteAllText(strShopDir + "\" + cbxShopName.Text + strState, strShopGroup, True)
                My.Computer.FileSystem.WriteAllText(strShopDir + "\" + cbxShopName.Text + strState, Environment.NewLine + cbxShopGroup.Text, True)

                My.Computer.FileSystem.WriteAllText(strShopDir + "\" + cbxShopName.Text + strState, Environment.NewLine + strShopName, True)
                My.Computer.FileSystem.WriteAllText(strShopDir + "\" + cbxShopName.Text + strState, Environment.NewLine + cbxShopName.Text, True)

                My.Computer.FileSystem.WriteAllText(strShopDir + "\" + cbxShopName.Text + strState, Environment.NewLine + strZone, True)
                My.Computer.FileSystem.WriteAllText(strShopDir + "\" + cbxShopName.Text + strState, Environment.NewLine + txtZoneQty.Text, True)

                My.Computer.FileSystem.WriteAllText(strShopDir + "\" + cbxShopName.Text + strState, Environment.NewLine + strBin, True)
                My.Computer.FileSystem.WriteAllText(strShopDir + "\" + cbxShopName.Text + strState, Environment.NewLine + txtBinQty.Text, True)

                My.Computer.FileSystem.WriteAllText(strShopDir + "\" + cbxShopName.Text + strState, Environment.NewLine + strStaffStart, True)
                My.Computer.FileSystem.WriteAllText(strShopDir + "\" + cbxShopName.Text + strState, Environment.NewLine + dattimStaffStart.Text, True)

                My.Computer.FileSystem.WriteAllText(strShopDir + "\" + cbxShopName.Text + strState, Environment.NewLine + strStaffStop, True)
                My.Computer.FileSystem.WriteAllText(strShopDir + "\" + cbxShopName.Text + strState, Environment.NewLine + dattimStaffStop.Text, True)

                '*************************************************PRECOUNT************************************************

                My.Computer.FileSystem.WriteAllText(strShopDir + "\" + cbxShopName.Text + strState, Environment.NewLine + strPreCount, True)

                ' Each section resets the progress bar and sets Maximum to its grid's row count,
                ' so Value1 runs from 0 up to that count as the rows are written.
                prgStatus.Value1 = 0

                iLoop = 0
                prgStatus.Maximum = grdPreCount.Rows.Count

                lblStatusInfo.Text = "Writing Pre-Count rows."

                ' DoEvents lets the status label and progress bar repaint during the write; it
                ' also lets the form handle other queued input in the meantime.
                Application.DoEvents()

                ' An empty grid still gets a single Empty line, so every section marker is
                ' followed by at least one line.
                If grdPreCount.Rows.Count = 0 Then
                    My.Computer.FileSystem.WriteAllText(strShopDir + "\" + cbxShopName.Text + strState, Environment.NewLine + "Empty", True)
                Else
                    ' Each pre-count row becomes one line of eight comma-joined cells in a fixed
                    ' order: zone, bin, bin qty, product, product qty, status, done and alien. For
                    ' example, Z1, B2, 3, P100 and 5 followed by status, done and alien values S,
                    ' D and A give Z1,B2,3,P100,5,S,D,A.
                    For X = 0 To grdPreCount.RowCount - 1
                        My.Computer.FileSystem.WriteAllText(strShopDir + "\" + cbxShopName.Text + strState, Environment.NewLine + grdPreCount.Rows(X).Cells("ZN_ZONECODE").Value.ToString + "," + grdPreCount.Rows(X).Cells("ZN_BINCODE").Value.ToString + "," + grdPreCount.Rows(X).Cells("ZN_BINQTY").Value.ToString + "," + grdPreCount.Rows(X).Cells("ZN_PRODUCTCODE").Value.ToString + "," + grdPreCount.Rows(X).Cells("ZN_PRODUCTQTY").Value.ToString + "," + grdPreCount.Rows(X).Cells("ZN_STATUS").Value.ToString + "," + grdPreCount.Rows(X).Cells("ZN_DONE").Value.ToString + "," + grdPreCount.Rows(X).Cells("ZN_ALIEN").Value.ToString, True)
                        iLoop = iLoop + 1
                        prgStatus.Value1 = iLoop
                        Application.DoEvents()
                    Next
                End If

                '*************************************************SOHSTART************************************************

                My.Computer.FileSystem.WriteAllText(strShopDir + "\" + cbxShopName.Text + strState, Environment.NewLine + strSOHStart, True)

                ' SOH Start rows come from grdSOHBefore, and their section marker has already been
                ' written just before.
                prgStatus.Value1 = 0

                iLoop = 0
                prgStatus.Maximum = grdSOHBefore.Rows.Count

                lblStatusInfo.Text = "Writing SOH Start rows."

                Application.DoEvents()

                If grdSOHBefore.Rows.Count = 0 Then
                    My.Computer.FileSystem.WriteAllText(strShopDir + "\" + cbxShopName.Text + strState, Environment.NewLine + "Empty", True)
                Else
                    ' Each line holds seven fields in this order: product code, description, cost
                    ' price, colour, size, alias code and quantity on hand.
                    For X = 0 To grdSOHBefore.RowCount - 1
                        My.Computer.FileSystem.WriteAllText(strShopDir + "\" + cbxShopName.Text + strState, Environment.NewLine + grdSOHBefore.Rows(X).Cells("PM_PRODUCTCODE").Value.ToString + "," + grdSOHBefore.Rows(X).Cells("PM_DESCRIPTION").Value.ToString + "," + grdSOHBefore.Rows(X).Cells("PM_CURRENTCOSTPRICE").Value.ToString + "," + grdSOHBefore.Rows(X).Cells("PXC_COLOUR_DESCRIPTION").Value.ToString + "," + grdSOHBefore.Rows(X).Cells("PXS_SIZE_DESCRIPTION").Value.ToString + "," + grdSOHBefore.Rows(X).Cells("PA_ALIASCODE").Value.ToString + "," + grdSOHBefore.Rows(X).Cells("PL_QTYONHAND").Value.ToString, True)
                        iLoop = iLoop + 1
                        prgStatus.Value1 = iLoop
                        Application.DoEvents()
                    Next
                End If

                '*************************************************SOHSTOP************************************************

                My.Computer.FileSystem.WriteAllText(strShopDir + "\" + cbxShopName.Text + strState, Environment.NewLine + strSOHStop, True)

                prgStatus.Value1 = 0

                iLoop = 0
                ' SOH Stop uses grdSOHAfter with exactly the same seven-column layout as SOH
                ' Start, so the two sections share one line format.
                prgStatus.Maximum = grdSOHAfter.Rows.Count

                lblStatusInfo.Text = "Writing SOH Stop rows."

                Application.DoEvents()

                If grdSOHAfter.Rows.Count = 0 Then
                    My.Computer.FileSystem.WriteAllText(strShopDir + "\" + cbxShopName.Text + strState, Environment.NewLine + "Empty", True)
                Else
                    For X = 0 To grdSOHAfter.RowCount - 1
                        My.Computer.FileSystem.WriteAllText(strShopDir + "\" + cbxShopName.Text + strState, Environment.NewLine + grdSOHAfter.Rows(X).Cells("PM_PRODUCTCODE").Value.ToString + "," + grdSOHAfter.Rows(X).Cells("PM_DESCRIPTION").Value.ToString + "," + grdSOHAfter.Rows(X).Cells("PM_CURRENTCOSTPRICE").Value.ToString + "," + grdSOHAfter.Rows(X).Cells("PXC_COLOUR_DESCRIPTION").Value.ToString + "," + grdSOHAfter.Rows(X).Cells("PXS_SIZE_DESCRIPTION").Value.ToString + "," + grdSOHAfter.Rows(X).Cells("PA_ALIASCODE").Value.ToString + "," + grdSOHAfter.Rows(X).Cells("PL_QTYONHAND").Value.ToString, True)
                        iLoop = iLoop + 1
                        prgStatus.Value1 = iLoop
                        Application.DoEvents()
                    Next
                End If

                '*************************************************SALE/RE****************************************************

                My.Computer.FileSystem.WriteAllText(strShopDir + "\" + cbxShopName.Text + strState, Environment.NewLine + strSales, True)

                prgStatus.Value1 = 0

                iLoop = 0
                prgStatus.Maximum = grdSaleReturn.Rows.Count

                lblStatusInfo.Text = "Writing Sale/Return rows."

                Application.DoEvents()

                If grdSaleReturn.Rows.Count = 0 Then
                    My.Computer.FileSystem.WriteAllText(strShopDir + "\" + cbxShopName.Text + strState, Environment.NewLine + "Empty", True)
                Else
                    ' Sale/return lines carry just three fields: alias code, quantity and status.
                    For X = 0 To grdSaleReturn.RowCount - 1
                        My.Computer.FileSystem.WriteAllText(strShopDir + "\" + cbxShopName.Text + strState, Environment.NewLine + grdSaleReturn.Rows(X).Cells("PA_ALIASCODE").Value.ToString + "," + grdSaleReturn.Rows(X).Cells("PL_QTYONHAND").Value.ToString + "," + grdSaleReturn.Rows(X).Cells("SA_STATUS").Value.ToString, True)
                        iLoop = iLoop + 1
                        prgStatus.Value1 = iLoop
                        Application.DoEvents()
                    Next
                End If

                '*************************************************FINAL****************************************************

                My.Computer.FileSystem.WriteAllText(strShopDir + "\" + cbxShopName.Text + strState, Environment.NewLine + strFinal, True)

                prgStatus.Value1 = 0

                iLoop = 0
                prgStatus.Maximum = grdFinal.Rows.Count

                lblStatusInfo.Text = "Writing Final rows."

                Application.DoEvents()

                If grdFinal.Rows.Count = 0 Then
                    My.Computer.FileSystem.WriteAllText(strShopDir + "\" + cbxShopName.Text + strState, Environment.NewLine + "Empty", True)
                Else
                    ' Final rows use the FN_ columns in the same eight-field order as the
                    ' pre-count section.
                    For X = 0 To grdFinal.RowCount - 1
                        My.Computer.FileSystem.WriteAllText(strShopDir + "\" + cbxShopName.Text + strState, Environment.NewLine + grdFinal.Rows(X).Cells("FN_ZONECODE").Value.ToString + "," + grdFinal.Rows(X).Cells("FN_BINCODE").Value.ToString + "," + grdFinal.Rows(X).Cells("FN_BINQTY").Value.ToString + "," + grdFinal.Rows(X).Cells("FN_PRODUCTCODE").Value.ToString + "," + grdFinal.Rows(X).Cells("FN_PRODUCTQTY").Value.ToString + "," + grdFinal.Rows(X).Cells("FN_STATUS").Value.ToString + "," + grdFinal.Rows(X).Cells("FN_DONE").Value.ToString + "," + grdFinal.Rows(X).Cells("FN_ALIEN").Value.ToString, True)
                        iLoop = iLoop + 1
                        prgStatus.Value1 = iLoop
                        Application.DoEvents()
                    Next
                End If
            Else
                ' No earlier file exists on this path, so the first append creates it. From here
                ' on, the content written matches the branch above line for line.
                My.Computer.FileSystem.WriteAllText(strShopDir + "\" + cbxShopName.Text + strState, strShopGroup, True)
                My.Computer.FileSystem.WriteAllText(strShopDir + "\" + cbxShopName.Text + strState, Environment.NewLine + cbxShopGroup.Text, True)

                My.Computer.FileSystem.WriteAllText(strShopDir + "\" + cbxShopName.Text + strState, Environment.NewLine + strShopName, True)
                My.Computer.FileSystem.WriteAllText(strShopDir + "\" + cbxShopName.Text + strState, Environment.NewLine + cbxShopName.Text, True)

                My.Computer.FileSystem.WriteAllText(strShopDir + "\" + cbxShopName.Text + strState, Environment.NewLine + strZone, True)
                My.Computer.FileSystem.WriteAllText(strShopDir + "\" + cbxShopName.Text + strState, Environment.NewLine + txtZoneQty.Text, True)

                My.Computer.FileSystem.WriteAllText(strShopDir + "\" + cbxShopName.Text + strState, Environment.NewLine + strBin, True)
                My.Computer.FileSystem.WriteAllText(strShopDir + "\" + cbxShopName.Text + strState, Environment.NewLine + txtBinQty.Text, True)

                My.Computer.FileSystem.WriteAllText(strShopDir + "\" + cbxShopName.Text + strState, Environment.NewLine + strStaffStart, True)
                My.Computer.FileSystem.WriteAllText(strShopDir + "\" + cbxShopName.Text + strState, Environment.NewLine + dattimStaffStart.Text, True)

                My.Computer.FileSystem.WriteAllText(strShopDir + "\" + cbxShopName.Text + strState, Environment.NewLine + strStaffStop, True)
                My.Computer.FileSystem.WriteAllText(strShopDir + "\" + cbxShopName.Text + strState, Environment.NewLine + dattimStaffStop.Text, True)

                '*************************************************PRECOUNT************************************************

                My.Computer.FileSystem.WriteAllText(strShopDir + "\" + cbxShopName.Text + strState, Environment.NewLine + strPreCount, True)


                prgStatus.Value1 = 0

                iLoop = 0
                prgStatus.Maximum = grdPreCount.Rows.Count

                lblStatusInfo.Text = "Writing Pre-Count rows."

                Application.DoEvents()

                If grdPreCount.Rows.Count = 0 Then
                    My.Computer.FileSystem.WriteAllText(strShopDir + "\" + cbxShopName.Text + strState, Environment.NewLine + "Empty", True)
                Else
                    ' Same eight-field pre-count line format as in the branch above.
                    For X = 0 To grdPreCount.RowCount - 1
                        My.Computer.FileSystem.WriteAllText(strShopDir + "\" + cbxShopName.Text + strState, Environment.NewLine + grdPreCount.Rows(X).Cells("ZN_ZONECODE").Value.ToString + "," + grdPreCount.Rows(X).Cells("ZN_BINCODE").Value.ToString + "," + grdPreCount.Rows(X).Cells("ZN_BINQTY").Value.ToString + "," + grdPreCount.Rows(X).Cells("ZN_PRODUCTCODE").Value.ToString + "," + grdPreCount.Rows(X).Cells("ZN_PRODUCTQTY").Value.ToString + "," + grdPreCount.Rows(X).Cells("ZN_STATUS").Value.ToString + "," + grdPreCount.Rows(X).Cells("ZN_DONE").Value.ToString + "," + grdPreCount.Rows(X).Cells("ZN_ALIEN").Value.ToString, True)
                        iLoop = iLoop + 1
                        prgStatus.Value1 = iLoop
                        Application.DoEvents()
                    Next
                End If

                '*************************************************SOHSTART************************************************

                My.Computer.FileSystem.WriteAllText(strShopDir + "\" + cbxShopName.Text + strState, Environment.NewLine + strSOHStart, True)


                prgStatus.Value1 = 0

                iLoop = 0
                prgStatus.Maximum = grdSOHBefore.Rows.Count

                lblStatusInfo.Text = "Writing SOH Start rows."

                Application.DoEvents()

                If grdSOHBefore.Rows.Count = 0 Then
                    My.Computer.FileSystem.WriteAllText(strShopDir + "\" + cbxShopName.Text + strState, Environment.NewLine + "Empty", True)
                Else
                    ' Same seven-field SOH line format as in the branch above.
                    For X = 0 To grdSOHBefore.RowCount - 1
                        My.Computer.FileSystem.WriteAllText(strShopDir + "\" + cbxShopName.Text + strState, Environment.NewLine + grdSOHBefore.Rows(X).Cells("PM_PRODUCTCODE").Value.ToString + "," + grdSOHBefore.Rows(X).Cells("PM_DESCRIPTION").Value.ToString + "," + grdSOHBefore.Rows(X).Cells("PM_CURRENTCOSTPRICE").Value.ToString + "," + grdSOHBefore.Rows(X).Cells("PXC_COLOUR_DESCRIPTION").Value.ToString + "," + grdSOHBefore.Rows(X).Cells("PXS_SIZE_DESCRIPTION").Value.ToString + "," + grdSOHBefore.Rows(X).Cells("PA_ALIASCODE").Value.ToString + "," + grdSOHBefore.Rows(X).Cells("PL_QTYONHAND").Value.ToString, True)
                        iLoop = iLoop + 1
                        prgStatus.Value1 = iLoop
                        Application.DoEvents()
                    Next
                End If

                '*************************************************SOHSTOP************************************************

                My.Computer.FileSystem.WriteAllText(strShopDir + "\" + cbxShopName.Text + strState, Environment.NewLine + strSOHStop, True)

                prgStatus.Value1 = 0

                iLoop = 0
                prgStatus.Maximum = grdSOHAfter.Rows.Count

                lblStatusInfo.Text = "Writing SOH Stop rows."

                Application.DoEvents()

                If grdSOHAfter.Rows.Count = 0 Then
                    My.Computer.FileSystem.WriteAllText(strShopDir + "\" + cbxShopName.Text + strState, Environment.NewLine + "Empty", True)
                Else
                    For X = 0 To grdSOHAfter.RowCount - 1
                        My.Computer.FileSystem.WriteAllText(strShopDir + "\" + cbxShopName.Text + strState, Environment.NewLine + grdSOHAfter.Rows(X).Cells("PM_PRODUCTCODE").Value.ToString + "," + grdSOHAfter.Rows(X).Cells("PM_DESCRIPTION").Value.ToString + "," + grdSOHAfter.Rows(X).Cells("PM_CURRENTCOSTPRICE").Value.ToString + "," + grdSOHAfter.Rows(X).Cells("PXC_COLOUR_DESCRIPTION").Value.ToString + "," + grdSOHAfter.Rows(X).Cells("PXS_SIZE_DESCRIPTION").Value.ToString + "," + grdSOHAfter.Rows(X).Cells("PA_ALIASCODE").Value.ToString + "," + grdSOHAfter.Rows(X).Cells("PL_QTYONHAND").Value.ToString, True)
                        iLoop = iLoop + 1
                        prgStatus.Value1 = iLoop
                        Application.DoEvents()
                    Next
                End If

                '*************************************************SALE/RE****************************************************

                My.Computer.FileSystem.WriteAllText(strShopDir + "\" + cbxShopName.Text + strState, Environment.NewLine + strSales, True)

                prgStatus.Value1 = 0

                iLoop = 0
                prgStatus.Maximum = grdSaleReturn.Rows.Count

                lblStatusInfo.Text = "Writing Sale/Return rows."

                Application.DoEvents()

                If grdSaleReturn.Rows.Count = 0 Then
                    My.Computer.FileSystem.WriteAllText(strShopDir + "\" + cbxShopName.Text + strState, Environment.NewLine + "Empty", True)
                Else
                    For X = 0 To grdSaleReturn.RowCount - 1
                        ' Same three-field sale/return line format as in the branch above.
                        My.Computer.FileSystem.WriteAllText(strShopDir + "\" + cbxShopName.Text + strState, Environment.NewLine + grdSaleReturn.Rows(X).Cells("PA_ALIASCODE").Value.ToString + "," + grdSaleReturn.Rows(X).Cells("PL_QTYONHAND").Value.ToString + "," + grdSaleReturn.Rows(X).Cells("SA_STATUS").Value.ToString, True)
                        iLoop = iLoop + 1
                        prgStatus.Value1 = iLoop
                        Application.DoEvents()
                    Next
                End If

                '*************************************************FINAL****************************************************

                My.Computer.FileSystem.WriteAllText(strShopDir + "\" + cbxShopName.Text + strState, Environment.NewLine + strFinal, True)

                prgStatus.Value1 = 0

                iLoop = 0
                prgStatus.Maximum = grdFinal.Rows.Count

                lblStatusInfo.Text = "Writing Final rows."

                Application.DoEvents()

                If grdFinal.Rows.Count = 0 Then
                    My.Computer.FileSystem.WriteAllText(strShopDir + "\" + cbxShopName.Text + strState, Environment.NewLine + "Empty", True)
                Else
                    For X = 0 To grdFinal.RowCount - 1
                        ' Same eight-field final line format as in the branch above.
                        My.Computer.FileSystem.WriteAllText(strShopDir + "\" + cbxShopName.Text + strState, Environment.NewLine + grdFinal.Rows(X).Cells("FN_ZONECODE").Value.ToString + "," + grdFinal.Rows(X).Cells("FN_BINCODE").Value.ToString + "," + grdFinal.Rows(X).Cells("FN_BINQTY").Value.ToString + "," + grdFinal.Rows(X).Cells("FN_PRODUCTCODE").Value.ToString + "," + grdFinal.Rows(X).Cells("FN_PRODUCTQTY").Value.ToString + "," + grdFinal.Rows(X).Cells("FN_STATUS").Value.ToString + "," + grdFinal.Rows(X).Cells("FN_DONE").Value.ToString + "," + grdFinal.Rows(X).Cells("FN_ALIEN").Value.ToString, True)
                        iLoop = iLoop + 1
                        prgStatus.Value1 = iLoop
                        Application.DoEvents()
                    Next
                End If
            End If

            ' Load State reads the shop name, zone and bin quantities back from SAVESTATE. A later
            ' save of the same stocktake replaces its row.
            Dim cnState As New FbConnection(csObdera)
            ' The parameter keeps strSTCode out of the SQL text. The Finally block closes the
            ' connection even if the delete fails; the exception still propagates, so the insert
            ' below is skipped and the buttons are not enabled.
            Dim cmdState As New FbCommand("delete from SAVESTATE where SS_STCODE = @code", cnState)
            cmdState.Parameters.AddWithValue("@code", strSTCode)
            Try
                cnState.Open()
                cmdState.ExecuteNonQuery()
            Finally
                cnState.Close()
            End Try
            ' This runs before the placeholders are restored, so a blank shop name or quantity is
            ' stored as None Selected or 0, and Load State will put those texts back into the
            ' controls.
            SAVESTATETableAdapter.Insert(strSTCode, cbxShopName.Text, txtZoneQty.Text, txtBinQty.Text)

            ' Undoes the placeholder swap made before writing, so the form shows its fields as
            ' they were.
            If cbxShopGroup.Text = "None Selected" Then
                cbxShopGroup.Text = ""
            End If

            If cbxShopName.Text = "None Selected" Then
                cbxShopName.Text = ""
            End If

            If txtZoneQty.Text = "0" Then
                txtZoneQty.Text = ""
            End If

            If txtBinQty.Text = "0" Then
                txtBinQty.Text = ""
            End If

            If dattimStaffStart.Text = "0" Then
                dattimStaffStart.Text = ""
            End If

            If dattimStaffStop.Text = "0" Then
                dattimStaffStop.Text = ""
            End If

        Else
            ' Leaving here skips the button enabling below, so validation and the related buttons
            ' stay as they are until a save succeeds.
            RadMessageBox.Show("State can only be saved once you have clicked the 'Set' button to start the stocktake.", "Information", MessageBoxButtons.OK, RadMessageIcon.Info, MessageBoxDefaultButton.Button1)
            lblStatusInfo.Text = "Ready."
            Exit Sub
        End If

        ' Reached only once the file was written.
        booValidate = True
        prgStatus.Value1 = 0

        ' Validate, finalise, pre-count save, delete and pre-count clear are enabled here, on the
        ' path where the file and the SAVESTATE row were written.
        btnValidate.Enabled = True
        btnFinalise.Enabled = True
        btnPreCountSave.Enabled = True
        btnDelete.Enabled = True
        btnPreCountClear.Enabled = True
        ' This reaches btnTransfer through the default instance of ObdeRaDownloadForm.
        ObdeRaDownloadForm.btnTransfer.Enabled = True

        ' Value1 is reset a second time here, and DoEvents repaints the cleared bar and the Ready
        ' label before the handler returns.
        prgStatus.Value1 = 0
        lblStatusInfo.Text = "Ready."
        Application.DoEvents()

    End Sub

    ''' <summary>
    ''' Only the SAVESTATE table is read; the text file written by Save State is not touched, so the
    ''' grid contents, the shop group and the staff times are not restored.
    ''' </summary>
    Private Sub mnuFileLoadState_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFileLoadState.Click

        lblStatusInfo.Text = "Loading state."

        ' GetData fills a new table with every SAVESTATE row, and the loop takes the first one
        ' whose SS_STCODE text equals strSTCode. For example, with rows for codes 7 and 9 and
        ' strSTCode "9", the second row is used.
        Dim dtSaveState As DataTable = SAVESTATETableAdapter.GetData

        For Each StateRow As DataRow In dtSaveState.Rows

            If StateRow.Item("SS_STCODE").ToString = strSTCode Then

                ' The stored texts may be the placeholders None Selected and 0, written when those
                ' fields were blank at save time.
                cbxShopName.Text = CType(StateRow.Item("SS_SHOPNAME"), String)
                txtZoneQty.Text = CType(StateRow.Item("SS_ZONEQTY"), String)
                txtBinQty.Text = CType(StateRow.Item("SS_BINQTY"), String)

                RadMessageBox.Show("State loaded.", "Information", MessageBoxButtons.OK, RadMessageIcon.Info, MessageBoxDefaultButton.Button1)
                lblStatusInfo.Text = "Ready"

                ' The table is disposed here because Exit Sub skips the disposal after the loop.
                dtSaveState.Dispose()
                Exit Sub

            End If
        Next


        ' Reached only when no row matched, including when SAVESTATE is empty; in that case the
        ' controls are left unchanged.
        RadMessageBox.Show("No saved state found.", "Error", MessageBoxButtons.OK, RadMessageIcon.Error, MessageBoxDefaultButton.Button1)

        dtSaveState.Dispose()
        lblStatusInfo.Text = "Ready."

    End Sub

    ''' <summary>
    ''' Shows the text between "catalog=" and ";user" in the CSObdeRa connection string.
    ''' </summary>
    Private Sub mnuDatabaseLocation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDatabaseLocation.Click

        Dim strConn As String = My.Settings.CSObdeRa
        ' iStartIndex points just past catalog= and iLength runs up to ;user. For a string like
        ' data source=h;initial catalog=DB1;user id=u, this cuts out DB1. Both searches are
        ' case-sensitive; if ;user is absent, IndexOf returns -1, the length goes negative and
        ' Substring throws.
        Dim iStartIndex As Integer = (strConn.IndexOf("catalog=") + "catalog=".Length)
        Dim iLength As Integer = strConn.IndexOf(";user") - iStartIndex
        Dim strDBLocation As String = strConn.Substring(iStartIndex, iLength)
        ' vbCrLf puts the location on its own line.
        RadMessageBox.Show("ObdeRa database is located in: " + vbCrLf + strDBLocation, "Information", MessageBoxButtons.OK, RadMessageIcon.Info, MessageBoxDefaultButton.Button1)

    End Sub

#End Region

End Class
