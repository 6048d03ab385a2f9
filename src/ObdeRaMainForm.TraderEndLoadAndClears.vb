' Loads stock-on-hand rows from a Firebird trader database into the SOH grid and saves them
' through the SOH_AFTER table adapter. It also builds the zone bin input panel, switches the
' toolbar between two opposite states, records the stocktake code, and empties the working tables.
' TraderEndLoad reads the shop group from cbxShopGroup twice: once to choose its query and once to
' decide which columns to read, so the two Select Case blocks must stay in step. Each Clear method
' deletes one table in the ObdeRa database, resets its id generator where it has one, and refills
' the matching DSObdeRa table so the form shows the emptied data.
#Region "Imports"

Imports System.Data.OleDb
Imports System.Data.Odbc
Imports FirebirdSql.Data.FirebirdClient
Imports Telerik.WinControls
Imports Telerik.WinControls.UI
Imports Telerik.WinControls.UI.Docking
Imports Telerik.WinControls.Themes

#End Region

Partial Public Class ObdeRaMainForm
    Inherits ShapedForm

#Region "Trader End Load"

    ''' <summary>
    ''' Runs the trader query twice. The first pass only counts rows, so the progress bar and the
    ''' countdown in the status label have a known size. The second pass reads each row into
    ''' grdSOHAfter, leaving out rows with no alias or with an over-long one. At the end, the
    ''' pending changes in DSObdeRa are written back through SOH_AFTERTableAdapter.
    ''' </summary>
    Public Sub TraderEndLoad()

        Dim myCount As Integer
        Dim myConnection As New FbConnection
        Dim myCommand As New FbCommand
        Dim myFbDataReaderEnd As FbDataReader
        Dim myConString, strSQL, strSOH, strPLU, strDesc, strPrice, strAlias_Product As String
        ' These defaults change only for DMF and Cre@tivity rows; for ART they stay as set here
        ' for every row.
        Dim strColour As String = "No Colour"
        Dim strSize As String = "No Size"
        ' myLine counts down the rows still to process; it starts one above the row count and
        ' drops by one for each row loaded or skipped.
        Dim myLine As Integer
        Dim I As Integer = 0

        lblStatusInfo.Text = "Loading trader database."
        Application.DoEvents()

        ' The trader database path comes from dbTraderEnd; pooling is off, so Close releases the
        ' server connection at once.
        myConString = "character set=WIN1251;data source=localhost;initial catalog=" & dbTraderEnd & ";user id=SYSDBA;password=masterkey;Pooling=false;Server Type=1"

        ' When the grid already holds rows, SOH_AFTER is emptied in the database and
        ' DSObdeRa.SOH_AFTER is refilled, so the earlier load is gone before new rows are added.
        If grdSOHAfter.Rows.Count <> 0 Then
            Dim myConnection1 = New FbConnection(csObdera)
            myConnection1.ConnectionString = My.Settings.CSObdeRa
            myConnection1.Open()
            Try
                Dim myCommand1 = New FbCommand
                myCommand1.Connection = myConnection1
                myCommand1.CommandText = "delete from SOH_AFTER"
                myCommand1.ExecuteNonQuery()
            Finally
                myConnection1.Close()
            End Try
            SOH_AFTERTableAdapter.Fill(DSObdeRa.SOH_AFTER)
        End If

        myConnection.ConnectionString = myConString
        myConnection.Open()

        '############# These lines make sure that the correct soh value loads for each shop type #############'

        Select Case cbxShopGroup.Text

            Case "ART"

                ' Each ' ' || x inside coalesce is null when x is null, so a missing alias becomes
                ' '' and a present one gets a leading space, e.g. ABC becomes ' ABC'. The ledger
                ' row is matched to the store id held in INSTALL, and products with status 3 or 4
                ' are left out.
                strSQL = "select PM_PRODUCTCODE, PM_DESCRIPTION, PM_CURRENTCOSTPRICE, coalesce(' ' || PA_ALIASCODE, '') as ALIAS_CODE, coalesce(' ' || PL_QTYONHAND, 0) as SOH " & _
                                                "from PRODUCTS left outer join PRODUCT_ALIAS on (PA_PRODUCTCODE=PM_PRODUCTCODE) " & _
                                                "left outer join PRODUCT_LEDGER on (PL_STORE_ID=(select IN_STORE_ID from INSTALL) and PL_PRODUCTCODE=PM_PRODUCTCODE) " & _
                                                "where (pm_status_id <> 4) and (pm_status_id <> 3) order by 1"

            Case "DMF"

                ' Colour and size are both joined on the product code, so each product yields one
                ' row per colour and size pairing. Alias and ledger rows are matched on those
                ' subtype codes, using '' where a product has no colour or size. A missing
                ' quantity becomes 0.
                strSQL = "select PM_PRODUCTCODE, PM_DESCRIPTION, PM_CURRENTCOSTPRICE, coalesce(' ' || PXC_COLOUR_DESCRIPTION, '') as COLOUR, coalesce(' ' || PXS_SIZE_DESCRIPTION, '') as SIZE, coalesce(' ' || PA_ALIASCODE, '') as ALIAS_CODE, coalesce(' ' || PL_QTYONHAND, 0) as SOH " & _
                                                "from PRODUCTS left outer join PRODUCT_COLOUR on (PXC_PRODUCTCODE=PM_PRODUCTCODE) " & _
                                                "left outer join PRODUCT_SIZE on (PXS_PRODUCTCODE=PM_PRODUCTCODE) " & _
                                                "left outer join PRODUCT_ALIAS on (PA_PRODUCTCODE=PM_PRODUCTCODE and PA_SUBTYPE1=coalesce(PXC_COLOURCODE, '') and PA_SUBTYPE2=coalesce(PXS_SIZECODE, '')) " & _
                                                "left outer join PRODUCT_LEDGER on (PL_STORE_ID=(select IN_STORE_ID from INSTALL) and PL_PRODUCTCODE=PM_PRODUCTCODE and PL_SUBTYPE1=coalesce(PXC_COLOURCODE, '') and PL_SUBTYPE2=coalesce(PXS_SIZECODE, '')) " & _
                                                "where (pm_status_id <> 4) and (pm_status_id <> 3) order by 1, 3, 4"

            Case "Cre@tivity"

                ' Same text as the DMF query; the reading code below treats both groups alike, so
                ' a change to one query's columns needs the same change here.
                strSQL = "select PM_PRODUCTCODE, PM_DESCRIPTION, PM_CURRENTCOSTPRICE, coalesce(' ' || PXC_COLOUR_DESCRIPTION, '') as COLOUR, coalesce(' ' || PXS_SIZE_DESCRIPTION, '') as SIZE, coalesce(' ' || PA_ALIASCODE, '') as ALIAS_CODE, coalesce(' ' || PL_QTYONHAND, 0) as SOH " & _
                                                "from PRODUCTS left outer join PRODUCT_COLOUR on (PXC_PRODUCTCODE=PM_PRODUCTCODE) " & _
                                                "left outer join PRODUCT_SIZE on (PXS_PRODUCTCODE=PM_PRODUCTCODE) " & _
                                                "left outer join PRODUCT_ALIAS on (PA_PRODUCTCODE=PM_PRODUCTCODE and PA_SUBTYPE1=coalesce(PXC_COLOURCODE, '') and PA_SUBTYPE2=coalesce(PXS_SIZECODE, '')) " & _
                                                "left outer join PRODUCT_LEDGER on (PL_STORE_ID=(select IN_STORE_ID from INSTALL) and PL_PRODUCTCODE=PM_PRODUCTCODE and PL_SUBTYPE1=coalesce(PXC_COLOURCODE, '') and PL_SUBTYPE2=coalesce(PXS_SIZECODE, '')) " & _
                                                "where (pm_status_id <> 4) and (pm_status_id <> 3) order by 1, 3, 4"

            ' The trader connection is already open here, so it is closed before returning;
            ' SOH_AFTER may already have been emptied above.
            Case Else
                RadMessageBox.Show("Shop group not selected.", "Information", MessageBoxButtons.OK, RadMessageIcon.Info, MessageBoxDefaultButton.Button1)
                cbxShopGroup.Focus()
                lblStatusInfo.Text = "Ready"
                myConnection.Close()

                Exit Sub

        End Select

        myCommand.Connection = myConnection
        myCommand.CommandText = strSQL 'used for counting while-loop times

        ' The first reader only counts rows and must be closed before the same command is run
        ' again for the reader whose rows are loaded.
        myFbDataReaderEnd = myCommand.ExecuteReader
        While myFbDataReaderEnd.Read()
            myCount += 1
        End While
        myFbDataReaderEnd.Close()
        prgStatus.Maximum = myCount

        ' Starting one above the count makes the first processed row show the full count: 10 rows
        ' give myLine 11, then 10, 9 and so on down to 1.
        myLine = myCount + 1

        myFbDataReaderEnd = myCommand.ExecuteReader

        ' Shows the SOH document tab if it was hidden, so the grid is in view while rows arrive.
        If docSOH.DockState = DockState.Hidden Then
            dockMain.AddDocument(docSOH)
        End If
        docSOH.Select()

        While myFbDataReaderEnd.Read()

            ' Ordinals are looked up by name on each row; a null product code or description is
            ' replaced by placeholder text.
            Dim intPLUcolumn As Integer = myFbDataReaderEnd.GetOrdinal("PM_PRODUCTCODE")
            If myFbDataReaderEnd.IsDBNull(intPLUcolumn) Then
                strPLU = "No Product Code"
            Else
                strPLU = myFbDataReaderEnd(intPLUcolumn)
            End If

            Dim intDescriptioncolumn As Integer = myFbDataReaderEnd.GetOrdinal("PM_DESCRIPTION")
            If myFbDataReaderEnd.IsDBNull(intDescriptioncolumn) Then
                strDesc = "No Description"
            Else
                strDesc = myFbDataReaderEnd(intDescriptioncolumn)
            End If

            Dim intPricecolumn As Integer = myFbDataReaderEnd.GetOrdinal("PM_CURRENTCOSTPRICE")
            ' A null or empty cost price becomes "0".
            If myFbDataReaderEnd.IsDBNull(intPricecolumn) OrElse CStr(myFbDataReaderEnd(intPricecolumn)) = "" Then
                strPrice = "0"
            Else
                strPrice = myFbDataReaderEnd(intPricecolumn)
            End If

            '############# Change shop name and group here to get correct colour and size data! #############'

            Select Case cbxShopGroup.Text

                ' The ART query has no COLOUR or SIZE column, so nothing is read here and the
                ' defaults from the declarations are used.
                Case "ART"

                Case "DMF"

                    ' COLOUR and SIZE arrive with the leading space the query adds, e.g. ' Red'.
                    Dim intColourcolumn As Integer = myFbDataReaderEnd.GetOrdinal("COLOUR")
                    If myFbDataReaderEnd.IsDBNull(intColourcolumn) Then
                        strColour = "No Colour"
                    Else
                        strColour = myFbDataReaderEnd(intColourcolumn)
                    End If

                    Dim intSizecolumn As Integer = myFbDataReaderEnd.GetOrdinal("SIZE")
                    If myFbDataReaderEnd.IsDBNull(intSizecolumn) Then
                        strSize = "No Size"
                    Else
                        strSize = myFbDataReaderEnd(intSizecolumn)
                    End If

                Case "Cre@tivity"

                    Dim intColourcolumn As Integer = myFbDataReaderEnd.GetOrdinal("COLOUR")
                    If myFbDataReaderEnd.IsDBNull(intColourcolumn) Then
                        strColour = "No Colour"
                    Else
                        strColour = myFbDataReaderEnd(intColourcolumn)
                    End If

                    Dim intSizecolumn As Integer = myFbDataReaderEnd.GetOrdinal("SIZE")
                    If myFbDataReaderEnd.IsDBNull(intSizecolumn) Then
                        strSize = "No Size"
                    Else
                        strSize = myFbDataReaderEnd(intSizecolumn)
                    End If


            End Select

            Dim intAliascolumn As Integer = myFbDataReaderEnd.GetOrdinal("ALIAS_CODE")
            If myFbDataReaderEnd.IsDBNull(intAliascolumn) Then
                strAlias_Product = "No Alias"
            Else
                strAlias_Product = myFbDataReaderEnd(intAliascolumn)
                ' The length counts the leading space from the query, so a 25-character alias
                ' becomes 26 and is skipped. A skipped row still moves the countdown and progress
                ' bar and writes the alias to the log file under strShopDir. It then jumps to the
                ' next row without reaching the grid.
                If strAlias_Product.Length >= 26 Then
                    myLine -= 1
                    lblStatusInfo.Text = myLine & " Code skipped incorrect length."
                    prgStatus.Value1 += 1
                    Application.DoEvents()

                    ' Both branches append; the only difference is that a new log file does not
                    ' start with a line break.
                    If My.Computer.FileSystem.FileExists(strShopDir & strLogFile) Then
                        My.Computer.FileSystem.WriteAllText(strShopDir & strLogFile, Environment.NewLine & "#TraderEndLoad - Alias more than 25 characters: " & DateTime.Now, True)
                        My.Computer.FileSystem.WriteAllText(strShopDir & strLogFile, Environment.NewLine & strAlias_Product, True)
                    Else
                        My.Computer.FileSystem.WriteAllText(strShopDir & strLogFile, "#TraderEndLoad - Alias more than 25 characters: " & DateTime.Now, True)
                        My.Computer.FileSystem.WriteAllText(strShopDir & strLogFile, Environment.NewLine & strAlias_Product, True)
                    End If

                    Continue While

                End If
            End If

            Dim intSOHcolumn As Integer = myFbDataReaderEnd.GetOrdinal("SOH")
            If myFbDataReaderEnd.IsDBNull(intSOHcolumn) Then
                strSOH = "0"
            Else
                ' The quantity comes back as text, e.g. " 12.000" from the concatenation, or "0"
                ' when no ledger row matched.
                strSOH = myFbDataReaderEnd(intSOHcolumn)
            End If

            ' A whole-number quantity such as " 12.000" becomes " 12": when only zeros follow the
            ' last dot, everything from that dot onward is dropped.
            If strSOH.TrimEnd("0"c).EndsWith(".") Then
                strSOH = strSOH.Remove(strSOH.LastIndexOf("."c))
            End If

            If IsDBNull(strSOH) Or IsNothing(strSOH) Then
                strSOH = "0"
            End If

            Try
                ' An empty alias means no alias row matched, and such products are not added to
                ' the grid, though they still count down below.
                If strAlias_Product <> "" Then
                    grdSOHAfter.Rows.Add(strPLU, strDesc, strPrice, strColour, strSize, strAlias_Product, strSOH)
                End If

                myLine -= 1
                lblStatusInfo.Text = myLine & " Loading trader database."

                I += 1
                If I > myCount Then
                    prgStatus.Value1 = myCount
                Else
                    prgStatus.Value1 = I
                End If

                Application.DoEvents()
            Catch ex As Exception
                RadMessageBox.Show("Errors where detected in this line:" & vbCrLf & strPLU & " - " & strDesc & " - " & strPrice & " - " & strColour & " - " & strSize & " - " & strAlias_Product & " - " & strSOH & vbCrLf & ex.ToString, "Error", MessageBoxButtons.OK, RadMessageIcon.Error, MessageBoxDefaultButton.Button1)
            End Try

        End While

        ' The progress bar returns to its 0 to 100 range before saving.
        prgStatus.Maximum = 100
        prgStatus.Value1 = 0
        myFbDataReaderEnd.Close()
        myConnection.Close()
        lblStatusInfo.Text = "Saving end data to database."
        Application.DoEvents()

        SOHAFTERBindingSource.MoveFirst()
        ' Validate and EndEdit commit any pending edit before Update writes DSObdeRa changes to
        ' the database.
        Validate()
        SOHAFTERBindingSource.EndEdit()
        SOH_AFTERTableAdapter.Update(DSObdeRa)

        I = 0

    End Sub

#End Region

#Region "Zone Bins"

    ''' <summary>
    ''' Builds one label and a from/to text box pair per zone on DocZone, using the count in
    ''' txtZoneQty. Up to 16 zones go in one column; 17 to 32 go in two columns of 16. The boxes are
    ''' stored in myTextBoxF and myTextBoxT at index I, from 1 to the zone count.
    ''' </summary>
    Public Sub ZoneText()

        Dim myBox As RadLabel
        Dim myButtonZone As RadButton

        ' CInt raises an exception for text that is not a number, before any control is created.
        Dim myZoneValue As Integer = CInt(txtZoneQty.Text)

        Dim I As Integer
        Dim limit As Integer
        If myZoneValue >= 1 And myZoneValue <= 16 Then
            For I = 1 To myZoneValue
                myBox = New RadLabel
                myTextBoxF(I) = New RadTextBox()
                myTextBoxT(I) = New RadTextBox()
                myBox.Name = "lblZone" & I
                myBox.Text = "Zone " & I & " bins:"
                ' Rows are 30 pixels apart starting at y 50, so zone 1 sits at 50 and zone 16 at
                ' 500. The label is at x 10, the from box at 90 and the to box at 210.
                myBox.Location = New Point(10, 20 + (I * 30))

                myTextBoxF(I).Name = "txtZoneFrom" & I
                myTextBoxF(I).Location = New Point(10 + 80, 20 + (I * 30))
                ' With a single zone the boxes are prefilled: from gets the zone count text, which
                ' is 1 here, and to gets the bin count.
                If myZoneValue = 1 Then
                    myTextBoxF(I).Text = txtZoneQty.Text
                End If

                myTextBoxT(I).Name = "txtZoneTo" & I
                myTextBoxT(I).Location = New Point(10 + 200, 20 + (I * 30))
                If myZoneValue = 1 Then
                    myTextBoxT(I).Text = txtBinQty.Text
                End If

                DocZone.Controls.Add(myBox)
                DocZone.Controls.Add(myTextBoxF(I))
                DocZone.Controls.Add(myTextBoxT(I))
            Next

        ElseIf myZoneValue >= 17 And myZoneValue <= 32 Then
            ' The first 16 zones go in the left column as above, without prefilling; the loop
            ' stops at 16 and sets limit so the second loop starts at zone 17.
            For I = 1 To myZoneValue
                myBox = New RadLabel
                myTextBoxF(I) = New RadTextBox()
                myTextBoxT(I) = New RadTextBox()
                myBox.Name = "lblZone" & I
                myBox.Text = "Zone " & I & " bins:"
                myBox.Location = New Point(10, 20 + (I * 30))

                myTextBoxF(I).Name = "txtZoneFrom" & I
                myTextBoxF(I).Location = New Point(10 + 80, 20 + (I * 30))

                myTextBoxT(I).Name = "txtZoneTo" & I
                myTextBoxT(I).Location = New Point(10 + 200, 20 + (I * 30))

                DocZone.Controls.Add(myBox)
                DocZone.Controls.Add(myTextBoxF(I))
                DocZone.Controls.Add(myTextBoxT(I))

                If I = 16 Then
                    limit = 17
                    Exit For
                End If
            Next

            ' Zones 17 and up go in a right column at x 330. Rows are counted from I - 16, so zone
            ' 17 sits level with zone 1 at y 50 and zone 32 level with zone 16 at y 500.
            For I = limit To myZoneValue
                myBox = New RadLabel
                myTextBoxF(I) = New RadTextBox()
                myTextBoxT(I) = New RadTextBox()
                myBox.Name = "lblZone" & I
                myBox.Text = "Zone " & I & " bins:"
                myBox.Location = New Point(330, 20 + ((I - 16) * 30))

                myTextBoxF(I).Name = "txtZoneFrom" & I
                myTextBoxF(I).Location = New Point(330 + 80, 20 + ((I - 16) * 30))

                myTextBoxT(I).Name = "txtZoneTo" & I
                myTextBoxT(I).Location = New Point(330 + 200, 20 + ((I - 16) * 30))

                DocZone.Controls.Add(myBox)
                DocZone.Controls.Add(myTextBoxF(I))
                DocZone.Controls.Add(myTextBoxT(I))

                If I = 33 Then
                    Exit For
                End If
            Next


        ElseIf myZoneValue <= 0 Or myZoneValue >= 33 Then

            ' Counts of 0 or below, or 33 or above, empty and hide the zone panel and return
            ' before the heading and Done button are added.
            DocZone.Controls.Clear()
            DocZone.DockState = DockState.Hidden
            RadMessageBox.Show("Zone quantity can only be between 1 and 32, please retry.", "Error", MessageBoxButtons.OK, RadMessageIcon.Error, MessageBoxDefaultButton.Button1)
            txtZoneQty.Focus()

            Exit Sub

        End If

        ' The heading, Done button and column captions are added after the zone rows for every
        ' valid count.
        myBox = New RadLabel
        myBox.Name = "lblZoneHeading"
        myBox.Text = "Input from and to bins for each zone, do not duplicate bin numbers. Click 'Done' when finished."
        myBox.Location = New Point(110, 15)

        DocZone.Controls.Add(myBox)

        myButtonZone = New RadButton
        myButtonZone.Name = "btnZoneDone"
        myButtonZone.Text = "Done"
        myButtonZone.Width = 50
        myButtonZone.Location = New Point(610, 15)

        ' Clicking Done is handled by myButton_Click.
        AddHandler myButtonZone.Click, AddressOf Me.myButton_Click
        DocZone.Controls.Add(myButtonZone)

        myBox = New RadLabel
        myBox.Name = "lblZoneFrom"
        myBox.Text = "Bins From:"
        ' Captions at x 90 and 210 line up with the from and to boxes of the left column.
        myBox.Location = New Point(90, 35)

        DocZone.Controls.Add(myBox)

        myBox = New RadLabel
        myBox.Name = "lblZoneTo"
        myBox.Text = "Bins To:"
        myBox.Location = New Point(210, 35)

        DocZone.Controls.Add(myBox)

        ' A second pair of captions, at 410 and 530, sits over the right column and is added only
        ' when that column exists.
        If myZoneValue >= 17 Then

            myBox = New RadLabel
            myBox.Name = "lblZoneFrom1"
            myBox.Text = "Bins From:"
            myBox.Location = New Point(330 + 80, 35)

            DocZone.Controls.Add(myBox)

            myBox = New RadLabel
            myBox.Name = "lblZoneTo1"
            myBox.Text = "Bins To:"
            myBox.Location = New Point(330 + 200, 35)

            DocZone.Controls.Add(myBox)

        End If

    End Sub

#End Region

#Region "Toolbar button enable/disable"

    ''' <summary>
    ''' Sets every listed control to the opposite of its state in ButtonOn, so calling one undoes
    ''' the other. Here the shop, group, bin and zone inputs and Start are locked while Stop and
    ''' Cancel are enabled.
    ''' </summary>
    Public Sub ButtonOff()

        btnStatusDownload.Enabled = True
        btnStart.Enabled = False
        btnStop.Enabled = True
        btnSet.Enabled = False
        btnCancel.Enabled = True
        cbxShopName.Enabled = False
        cbxShopGroup.Enabled = False
        txtBinQty.Enabled = False
        txtZoneQty.Enabled = False
        dattimStaffStart.Enabled = False
        btnZones.Enabled = False
        btnBinCancel.Enabled = True
        tswRemote.Enabled = False
        tswTrading.Enabled = False

    End Sub

    ''' <summary>
    ''' Unlocks the setup inputs and Start and Set, and disables Stop, Cancel, status download and
    ''' bin cancel.
    ''' </summary>
    Public Sub ButtonOn()
        btnStatusDownload.Enabled = False
        btnStart.Enabled = True
        btnStop.Enabled = False
        btnSet.Enabled = True
        btnCancel.Enabled = False
        cbxShopName.Enabled = True
        cbxShopGroup.Enabled = True
        txtBinQty.Enabled = True
        txtZoneQty.Enabled = True
        dattimStaffStart.Enabled = True
        btnZones.Enabled = True
        btnBinCancel.Enabled = False
        tswRemote.Enabled = True
        tswTrading.Enabled = True
    End Sub

#End Region

#Region "Create ST Code"

    ''' <summary>
    ''' Builds strSTCode from the shop name followed by today's date as text with every '/' removed.
    ''' If an STCODE row already has that code, its shop name and date are updated; otherwise a new
    ''' row is inserted. The date text follows the current culture's short date form, so separators
    ''' other than '/' are kept.
    ''' </summary>
    Public Sub STCode()


        strSTCode = Replace(cbxShopName.Text & System.DateTime.Now.Date, "/", "")

        Dim myConnection = New FbConnection(csObdera)
        Dim myCommand As New FbCommand()
        Dim myDataTable As DataTable


        Dim strDATE As String = Replace(System.DateTime.Now.Date, "/", "")

        myConnection.Open()

        ' Existing codes are read through STCODETableAdapter and compared in memory; the
        ' connection opened just above is closed in the Finally of whichever branch runs.
        myDataTable = STCODETableAdapter.GetData()

        For Each myRow As DataRow In myDataTable.Rows
            ' On a match the update runs once and the method returns, so the insert below is
            ' reached only when no row has this code.
            If myRow("ST_CODE").ToString = strSTCode Then
                Try
                    myCommand.Connection = myConnection
                    myCommand.CommandText = "update STCODE set ST_SHOPNAME=@SHOPNAME, ST_DATE=@STDATE where ST_CODE=@STCODE"
                    myCommand.Parameters.AddWithValue("@SHOPNAME", cbxShopName.Text)
                    myCommand.Parameters.AddWithValue("@STDATE", strDATE)
                    myCommand.Parameters.AddWithValue("@STCODE", strSTCode)
                    myCommand.ExecuteNonQuery()
                Finally
                    myConnection.Close()
                    lblStatusInfo.Text = "Ready"
                    myDataTable.Dispose()
                End Try
                Exit Sub
            End If
        Next

        Try
            myCommand.Connection = myConnection
            myCommand.CommandText = "insert into STCODE(ST_CODE, ST_SHOPNAME, ST_DATE) values(@STCODE, @SHOPNAME, @STDATE)"
            myCommand.Parameters.AddWithValue("@STCODE", strSTCode)
            myCommand.Parameters.AddWithValue("@SHOPNAME", cbxShopName.Text)
            myCommand.Parameters.AddWithValue("@STDATE", strDATE)
            myCommand.ExecuteNonQuery()
        Finally
            myConnection.Close()
            myDataTable.Dispose()
        End Try

    End Sub

#End Region

#Region "Clear Tables"

    ''' <summary>
    ''' Empties FINAL and sets GEN_FINAL_ID back to 0 so the next value drawn from it is 1, then
    ''' refills DSObdeRa.FINAL. Fill sits in Finally, so the local table is reloaded even when a
    ''' command fails; a failure in Open happens before the Try and skips it.
    ''' </summary>
    Public Sub ClearFinal()
        Dim myConnection = New FbConnection()
        myConnection.ConnectionString = My.Settings.CSObdeRa
        myConnection.Open()
        Try
            Dim myCommand = New FbCommand
            Dim myCommand1 = New FbCommand
            myCommand.Connection = myConnection
            myCommand1.Connection = myConnection

            myCommand.CommandText = "delete from Final"
            myCommand1.CommandText = "SET GENERATOR GEN_FINAL_ID TO 0"

            myCommand.ExecuteNonQuery()
            myCommand1.ExecuteNonQuery()

        Finally
            myConnection.Close()
            FINALTableAdapter.Fill(DSObdeRa.FINAL)
        End Try
    End Sub

    ''' <summary>
    ''' Same pattern for ZONES and GEN_ZONES_ID.
    ''' </summary>
    Public Sub ClearZone()
        Dim myConnection = New FbConnection()
        myConnection.ConnectionString = My.Settings.CSObdeRa
        myConnection.Open()
        Try
            Dim myCommand = New FbCommand
            Dim myCommand1 = New FbCommand
            myCommand.Connection = myConnection
            myCommand1.Connection = myConnection

            myCommand.CommandText = "delete from ZONES"
            myCommand1.CommandText = "SET GENERATOR GEN_ZONES_ID TO 0"

            myCommand.ExecuteNonQuery()
            myCommand1.ExecuteNonQuery()

        Finally
            myConnection.Close()
            ZONESTableAdapter.Fill(DSObdeRa.ZONES)
        End Try
    End Sub

    ''' <summary>
    ''' BINS is only emptied; no generator is reset for it.
    ''' </summary>
    Public Sub ClearBins()
        Dim myConnection = New FbConnection()
        myConnection.ConnectionString = My.Settings.CSObdeRa
        myConnection.Open()
        Try
            Dim myCommand = New FbCommand
            myCommand.Connection = myConnection

            myCommand.CommandText = "delete from BINS"

            myCommand.ExecuteNonQuery()

        Finally
            myConnection.Close()
            BINSTableAdapter.Fill(DSObdeRa.BINS)
        End Try
    End Sub

    ''' <summary>
    ''' Empties SOH_AFTER the same way TraderEndLoad does when the grid already has rows, then
    ''' refills the local table.
    ''' </summary>
    Public Sub ClearAfter()
        Dim myConnection = New FbConnection()
        myConnection.ConnectionString = My.Settings.CSObdeRa
        myConnection.Open()
        Try
            Dim myCommand = New FbCommand
            myCommand.Connection = myConnection

            myCommand.CommandText = "delete from SOH_AFTER"

            myCommand.ExecuteNonQuery()

        Finally
            myConnection.Close()
            SOH_AFTERTableAdapter.Fill(DSObdeRa.SOH_AFTER)
        End Try
    End Sub

    ''' <summary>
    ''' Same pattern for VARIANCE and GEN_VAR_ID.
    ''' </summary>
    Public Sub ClearVar()
        Dim myConnection = New FbConnection()
        myConnection.ConnectionString = My.Settings.CSObdeRa
        myConnection.Open()
        Try
            Dim myCommand = New FbCommand
            Dim myCommand1 = New FbCommand
            myCommand.Connection = myConnection
            myCommand1.Connection = myConnection

            myCommand.CommandText = "delete from VARIANCE"
            myCommand1.CommandText = "SET GENERATOR GEN_VAR_ID TO 0"

            myCommand.ExecuteNonQuery()
            myCommand1.ExecuteNonQuery()
        Finally
            myConnection.Close()
            VARIANCETableAdapter.Fill(DSObdeRa.VARIANCE)
        End Try
    End Sub

#End Region

End Class
