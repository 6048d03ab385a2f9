' Event handlers on the main form turn UI changes into file operations and shared flags. The
' trading switch sets blnTrading and creates or deletes a working copy of the trading database.
' The remote switch sets blnRemote, creates or deletes the remote directory, and decides which
' stock menu is enabled. Both switches add a timestamped entry to the shop log, but only if that
' log already exists. Editing a bin quantity in the pre-count grid can copy the new value to every
' row with the same bin code. The shop group combo picks the database path from the group and shop
' name.
Imports Telerik.WinControls

Partial Public Class ObdeRaMainForm
    Inherits Telerik.WinControls.UI.ShapedForm

    ''' <summary>
    ''' Switching off deletes dbFirstTraderStart. Switching on copies it from dbTraderStart only
    ''' when the source exists and no copy exists yet, so an existing copy is never overwritten,
    ''' even though the copy call allows it.
    ''' </summary>
    Private Sub tswTrading_ValueChanged(sender As Object, e As EventArgs) Handles tswTrading.ValueChanged
        'Perform on/off trading switch
        If tswTrading.Value = False Then
            blnTrading = False
            If tswTrading.Value = False And My.Computer.FileSystem.FileExists(dbFirstTraderStart) Then
                lblStatusInfo.Text = "Removing trading database."
                ' DoEvents lets the status label repaint before the file operation blocks the UI
                ' thread.
                Application.DoEvents()
                My.Computer.FileSystem.DeleteFile(dbFirstTraderStart, FileIO.UIOption.OnlyErrorDialogs, FileIO.RecycleOption.DeletePermanently)
            End If
        Else
            blnTrading = True
            If tswTrading.Value = True And My.Computer.FileSystem.FileExists(dbTraderStart) And My.Computer.FileSystem.FileExists(dbFirstTraderStart) = False Then
                lblStatusInfo.Text = "Creating trading database."
                Application.DoEvents()
                My.Computer.FileSystem.CopyFile(dbTraderStart, dbFirstTraderStart, True)
            End If
        End If

        'Log action to log file
        If My.Computer.FileSystem.FileExists(strShopDir & strLogFile) Then
            ' The first line is a timestamped header and the second records the switch's current
            ' text.
            My.Computer.FileSystem.WriteAllText(strShopDir & strLogFile, Environment.NewLine & "#Store trading: " & Date.Now, True)
            My.Computer.FileSystem.WriteAllText(strShopDir & strLogFile, Environment.NewLine & tswTrading.Text, True)
        End If
    End Sub

    ''' <summary>
    ''' When remote is on, exactly one of the upload and download menus is enabled. When it is off,
    ''' both are disabled.
    ''' </summary>
    Private Sub tswRemote_ValueChanged(sender As Object, e As EventArgs) Handles tswRemote.ValueChanged
        Dim ConfirmResult As DialogResult
        'Perform on/off remote switch
        If tswRemote.Value = False Then
            blnRemote = False
        Else
            blnRemote = True
        End If

        If blnRemote = True Then
            If My.Computer.FileSystem.DirectoryExists(strRemoteFileDir) = False Then
                lblStatusInfo.Text = "Create remote directory."
                Application.DoEvents()
                My.Computer.FileSystem.CreateDirectory(strRemoteFileDir)
            End If
            lblStatusInfo.Text = "Ready."
            ' Only an explicit No enables download. Any other result enables upload instead.
            ConfirmResult = RadMessageBox.Show("Do you want to send stock from this store?", "Question", MessageBoxButtons.YesNo, RadMessageIcon.Question, MessageBoxDefaultButton.Button1)
            If ConfirmResult = Windows.Forms.DialogResult.No Then
                mnuFileUploadStock.Enabled = False
                mnuFileDownloadStock.Enabled = True
            Else
                mnuFileUploadStock.Enabled = True
                mnuFileDownloadStock.Enabled = False
            End If
        Else
            If My.Computer.FileSystem.DirectoryExists(strRemoteFileDir) Then
                lblStatusInfo.Text = "Remove remote directory."
                Application.DoEvents()
                ' DeleteAllContents removes the directory together with any files still in it.
                My.Computer.FileSystem.DeleteDirectory(strRemoteFileDir, FileIO.DeleteDirectoryOption.DeleteAllContents)
            End If
            lblStatusInfo.Text = "Ready."
            mnuFileUploadStock.Enabled = False
            mnuFileDownloadStock.Enabled = False
        End If

        'Log action to log file
        If My.Computer.FileSystem.FileExists(strShopDir & strLogFile) Then
            My.Computer.FileSystem.WriteAllText(strShopDir & strLogFile, Environment.NewLine & "#Store remote: " & Date.Now, True)
            My.Computer.FileSystem.WriteAllText(strShopDir & strLogFile, Environment.NewLine & tswRemote.Text, True)
        End If
    End Sub

    Private Sub grdPreCount_CellValueChanged(sender As Object, e As Telerik.WinControls.UI.GridViewCellEventArgs) Handles grdPreCount.CellValueChanged
        Dim ConfirmResult As DialogResult
        Dim intI As Integer
        ' The whole handler is skipped while blnValidate is True.
        If blnValidate = False Then
            ' blnEditBinQty stays True while rows are rewritten below. Each programmatic edit
            ' raises this event again, and the flag makes those nested calls return without
            ' prompting.
            If e.Column.Name = "ZN_BINQTY" And blnEditBinQty = False Then
                intEditRow = e.RowIndex
                strEditBinQty = e.Value.ToString
                strEditBinCode = grdPreCount.Rows(intEditRow).Cells("ZN_BINCODE").Value.ToString
                blnEditBinQty = True
                ConfirmResult = RadMessageBox.Show("Modify all corresponding bin codes?", "Question", MessageBoxButtons.YesNo, RadMessageIcon.Question, MessageBoxDefaultButton.Button1)
                If ConfirmResult = Windows.Forms.DialogResult.Yes Then
                    lblStatusInfo.Text = "Modifying bin codes."
                    Application.DoEvents()
                    ' The bar advances one step per grid row, so 40 rows give a maximum of 40. It
                    ' is reset to 0 afterwards.
                    prgStatus.Maximum = grdPreCount.Rows.Count
                    prgStatus.Value1 = 0
                    For intI = 0 To grdPreCount.RowCount - 1
                        ' Bin codes are compared as strings. The edited row matches too and is
                        ' written again with its own value.
                        If grdPreCount.Rows(intI).Cells("ZN_BINCODE").Value.ToString = strEditBinCode Then
                            grdPreCount.Rows(intI).Cells("ZN_BINQTY").BeginEdit()
                            grdPreCount.Rows(intI).Cells("ZN_BINQTY").Value = strEditBinQty
                            grdPreCount.Rows(intI).Cells("ZN_BINQTY").EndEdit()
                        End If
                        prgStatus.Value1 += 1
                        Application.DoEvents()
                        blnEditBinQty = True
                    Next
                End If
                prgStatus.Value1 = 0
                ' Clearing the flag re-arms the prompt for the next manual edit, whether the user
                ' answered Yes or No.
                blnEditBinQty = False
            End If
        End If
    End Sub

    Private Sub cbxShopGroup_SelectedIndexChanged(sender As Object, e As Telerik.WinControls.UI.Data.PositionChangedEventArgs) Handles cbxShopGroup.SelectedIndexChanged
        ' A group-specific database is chosen only for these four groups when the shop is
        ' Headoffice. Each maps to its own suffix, except the second, which maps to OLD.
        If cbxShopGroup.Text = "ART" And cbxShopName.Text = "Headoffice" Then
            dbGroup = "ART"
        ElseIf cbxShopGroup.Text = "Cre@tivity" And cbxShopName.Text = "Headoffice" Then
            dbGroup = "OLD"
        ElseIf cbxShopGroup.Text = "DMF" And cbxShopName.Text = "Headoffice" Then
            dbGroup = "DMF"
        ElseIf cbxShopGroup.Text = "IHK" And cbxShopName.Text = "Headoffice" Then
            dbGroup = "IHK"
        Else
            dbGroup = ""
        End If
        ' For example, group DMF at Headoffice gives TraderDMF.fdb. Any other combination,
        ' including an unlisted group at Headoffice, falls back to Trader.fdb.
        If dbGroup <> "" And cbxShopName.Text = "Headoffice" Then
            dbShopLoc = "\Firebird\Firebird_1_5\Trader" & dbGroup & ".fdb"
        Else
            dbShopLoc = "\Firebird\Firebird_1_5\Trader.fdb"
        End If
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' The components container is released only on explicit disposal. The Finally block
            ' makes sure the base form still disposes if that call throws.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
