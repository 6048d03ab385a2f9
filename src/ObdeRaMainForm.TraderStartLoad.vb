Imports System.Data
Imports System.Data.SqlClient
Imports FirebirdSql.Data.FirebirdClient
Imports Telerik.WinControls
Imports Telerik.WinControls.UI
Imports Telerik.WinControls.UI.Docking
Imports Telerik.WinControls.Data

Partial Public Class ObdeRaMainForm
    Inherits Telerik.WinControls.UI.ShapedForm

    ''' <summary>
    ''' Reads the stock snapshot from the trader database named by dbTraderStart into grdSOHBefore
    ''' and saves it to SOH_BEFORE. It does nothing in remote mode or when no known shop group is
    ''' selected.
    ''' </summary>
    Public Sub TraderStartLoad()

        Dim connFBSource As New FbConnection
        Dim dbCmdSource As New FbCommand
        Dim myReaderSource As FbDataReader

        Dim SQLSource As String
        Dim strBarcodeSource As String
        Dim strAliasSource As String
        Dim strDescriptionSource As String
        Dim strPriceSource As String
        Dim strColourSource As String = "No Colour"
        Dim strSizeSource As String = "No Size"

        Dim strSOH As String
        Dim intCount As Int32

        Dim strDB As String

        ' Remote mode loads nothing.
        If blnRemote = True Then
            Exit Sub
        End If

        lblStatusInfo.Text = "Loading trader database."
        ' DoEvents lets the status label repaint while this method holds the UI thread.
        Application.DoEvents()

        ' With Pooling=false, closing the connection at the end releases it instead of returning
        ' it to a pool.
        strDB = "character set=WIN1251;data source=localhost;initial catalog=" & dbTraderStart & ";user id=SYSDBA;password=masterkey;Pooling=false;Server Type=1"

        ' Emptying SOH_BEFORE and then refilling the dataset keeps the in-memory table matching
        ' the emptied table. That way the Update at the end writes only this load. This happens
        ' only when the grid already holds rows.
        If grdSOHBefore.Rows.Count <> 0 Then
            Dim conn As New FbConnection
            conn.ConnectionString = My.Settings.CSObdeRa
            conn.Open()

            Try
                Dim command As New FbCommand
                command.Connection = conn
                command.CommandText = "delete from SOH_BEFORE"
                command.ExecuteNonQuery()
            Finally
                conn.Close()
            End Try
            Me.SOH_BEFORETableAdapter.Fill(Me.DSObdeRa.SOH_BEFORE)
        End If

        connFBSource.ConnectionString = strDB
        connFBSource.Open()

        'Get barcode, Description, price and soh.
        Select Case cbxShopGroup.Text
            Case "ART"
                ' With no colour or size join, a product with several aliases yields one row per
                ' alias. A missing alias comes back as an empty string, so ALIAS_CODE is never
                ' null. SOH is the quantity with a leading space, or 0 when this store has no
                ' ledger row. Products with status 3 or 4 are left out.
                SQLSource = "select PM_PRODUCTCODE, PM_DESCRIPTION, PM_CURRENTCOSTPRICE, coalesce(' ' || PA_ALIASCODE, '') as ALIAS_CODE, coalesce(' ' || PL_QTYONHAND, 0) as SOH from PRODUCTS left outer join PRODUCT_ALIAS on (PA_PRODUCTCODE=PM_PRODUCTCODE) left outer join PRODUCT_LEDGER on (PL_STORE_ID=(select IN_STORE_ID from INSTALL) and PL_PRODUCTCODE=PM_PRODUCTCODE) where (pm_status_id <> 4) and (pm_status_id <> 3) order by 1"

            Case "DMF"
                ' Colour and size are joined with no link between them, so a product gets one row
                ' per colour and size pairing. For example, 2 colours and 3 sizes give 6 rows.
                ' Alias and ledger rows are then matched to that pairing, with a missing colour or
                ' size compared as an empty code.
                SQLSource = "select PM_PRODUCTCODE, PM_DESCRIPTION, PM_CURRENTCOSTPRICE, coalesce(' ' || PXC_COLOUR_DESCRIPTION, '') as COLOUR, coalesce(' ' || PXS_SIZE_DESCRIPTION, '') as SIZE, coalesce(' ' || PA_ALIASCODE, '') as ALIAS_CODE, coalesce(' ' || PL_QTYONHAND, 0) as SOH from PRODUCTS left outer join PRODUCT_COLOUR on (PXC_PRODUCTCODE=PM_PRODUCTCODE) left outer join PRODUCT_SIZE on (PXS_PRODUCTCODE=PM_PRODUCTCODE) left outer join PRODUCT_ALIAS on (PA_PRODUCTCODE=PM_PRODUCTCODE and PA_SUBTYPE1=coalesce(PXC_COLOURCODE, '') and PA_SUBTYPE2=coalesce(PXS_SIZECODE, '')) left outer join PRODUCT_LEDGER on (PL_STORE_ID=(select IN_STORE_ID from INSTALL) and PL_PRODUCTCODE=PM_PRODUCTCODE and PL_SUBTYPE1=coalesce(PXC_COLOURCODE, '') and PL_SUBTYPE2=coalesce(PXS_SIZECODE, '')) where (pm_status_id <> 4) and (pm_status_id <> 3) order by 1, 3, 4"

            Case "Cre@tivity"
                SQLSource = "select PM_PRODUCTCODE, PM_DESCRIPTION, PM_CURRENTCOSTPRICE, coalesce(' ' || PXC_COLOUR_DESCRIPTION, '') as COLOUR, coalesce(' ' || PXS_SIZE_DESCRIPTION, '') as SIZE, coalesce(' ' || PA_ALIASCODE, '') as ALIAS_CODE, coalesce(' ' || PL_QTYONHAND, 0) as SOH from PRODUCTS left outer join PRODUCT_COLOUR on (PXC_PRODUCTCODE=PM_PRODUCTCODE) left outer join PRODUCT_SIZE on (PXS_PRODUCTCODE=PM_PRODUCTCODE) left outer join PRODUCT_ALIAS on (PA_PRODUCTCODE=PM_PRODUCTCODE and PA_SUBTYPE1=coalesce(PXC_COLOURCODE, '') and PA_SUBTYPE2=coalesce(PXS_SIZECODE, '')) left outer join PRODUCT_LEDGER on (PL_STORE_ID=(select IN_STORE_ID from INSTALL) and PL_PRODUCTCODE=PM_PRODUCTCODE and PL_SUBTYPE1=coalesce(PXC_COLOURCODE, '') and PL_SUBTYPE2=coalesce(PXS_SIZECODE, '')) where (pm_status_id <> 4) and (pm_status_id <> 3) order by 1, 3, 4"

            ' The group text must match one of the three names above. Anything else stops before a
            ' query runs.
            Case Else
                Telerik.WinControls.RadMessageBox.Show("Shop group not selected.", "Information", MessageBoxButtons.OK, RadMessageIcon.Info, MessageBoxDefaultButton.Button1)
                cbxShopGroup.Focus()
                lblStatusInfo.Text = "Ready"
                connFBSource.Close()
                Exit Sub
        End Select

        dbCmdSource.Connection = connFBSource
        dbCmdSource.CommandText = SQLSource
        myReaderSource = dbCmdSource.ExecuteReader()

        intCount = 0

        ' This first pass only counts rows, so the progress bar has a maximum. The reader is
        ' forward-only, so the same query is run again for the real read. Rows added or removed
        ' between the two runs make the count differ from the rows read.
        While myReaderSource.Read()
            intCount = intCount + 1

        End While

        myReaderSource.Close()

        prgStatus.Maximum = intCount
        prgStatus.Value1 = 0

        ' This starts one above the row count because it is decremented before it is shown. With 3
        ' rows the label shows 3, 2, 1.
        Dim intTotal As Int32 = intCount + 1

        myReaderSource = dbCmdSource.ExecuteReader()

        If docSOH.DockState = DockState.Hidden Then
            dockMain.AddDocument(docSOH)
        End If

        docSOH.Select()

        While myReaderSource.Read()

            ' Ordinals are looked up by name because column positions differ between the group
            ' queries.
            Dim FirstOrdinal As Integer = myReaderSource.GetOrdinal("PM_PRODUCTCODE")
            If myReaderSource.IsDBNull(FirstOrdinal) Then
                strBarcodeSource = "No Product Code"
            Else
                strBarcodeSource = myReaderSource.Item(FirstOrdinal)
            End If

            Dim SecondOrdinal As Integer = myReaderSource.GetOrdinal("PM_DESCRIPTION")
            If myReaderSource.IsDBNull(SecondOrdinal) Then
                strDescriptionSource = "No Description"
            Else
                strDescriptionSource = myReaderSource.Item(SecondOrdinal)
            End If

            Dim ThirdOrdinal As Integer = myReaderSource.GetOrdinal("PM_CURRENTCOSTPRICE")
            ' An empty cost price is stored as "0", the same as a null one.
            If myReaderSource.IsDBNull(ThirdOrdinal) OrElse CStr(myReaderSource.Item(ThirdOrdinal)) = "" Then
                strPriceSource = "0"
            Else
                strPriceSource = myReaderSource.Item(ThirdOrdinal)
            End If

            ' The ART query has no COLOUR or SIZE columns, and GetOrdinal would throw for them.
            ' ART rows therefore keep the initial "No Colour" and "No Size" values.
            Select Case cbxShopGroup.Text
                Case "ART"
                Case "DMF"
                    Dim FourthOrdinal As Integer = myReaderSource.GetOrdinal("COLOUR")
                    If myReaderSource.IsDBNull(FourthOrdinal) Then
                        strColourSource = "No Colour"
                    Else
                        strColourSource = myReaderSource.Item(FourthOrdinal)
                    End If

                    Dim FifthOrdinal As Integer = myReaderSource.GetOrdinal("SIZE")
                    If myReaderSource.IsDBNull(FifthOrdinal) Then
                        strSizeSource = "No Size"
                    Else
                        strSizeSource = myReaderSource.Item(FifthOrdinal)
                    End If
                Case "Cre@tivity"
                    Dim FourthOrdinal As Integer = myReaderSource.GetOrdinal("COLOUR")
                    If myReaderSource.IsDBNull(FourthOrdinal) Then
                        strColourSource = "No Colour"
                    Else
                        strColourSource = myReaderSource.Item(FourthOrdinal)
                    End If

                    Dim FifthOrdinal As Integer = myReaderSource.GetOrdinal("SIZE")
                    If myReaderSource.IsDBNull(FifthOrdinal) Then
                        strSizeSource = "No Size"
                    Else
                        strSizeSource = myReaderSource.Item(FifthOrdinal)
                    End If
            End Select

            Dim SixthOrdinal As Integer = myReaderSource.GetOrdinal("ALIAS_CODE")
            If myReaderSource.IsDBNull(SixthOrdinal) Then
                strAliasSource = "No Alias"
            Else
                strAliasSource = myReaderSource.Item(SixthOrdinal)
                ' ALIAS_CODE carries a leading space added by the query, so the length counted is
                ' the alias plus one. A 25-character alias arrives as 26 and is skipped. Skipped
                ' rows still move the countdown and progress bar, and the alias text is logged.
                If strAliasSource.Length >= 26 Then
                    intTotal = intTotal - 1
                    lblStatusInfo.Text = intTotal & " Code skipped incorrect length."
                    prgStatus.Value1 += 1
                    Application.DoEvents()
                    ' The log is appended to. A newline is written first only when the file
                    ' already exists, so a new file does not begin with a blank line.
                    If My.Computer.FileSystem.FileExists(strShopDir & strLogFile) Then
                        My.Computer.FileSystem.WriteAllText(strShopDir & strLogFile, Environment.NewLine & "#TraderStartLoad - Alias more than 25 characters: " & Date.Now(), True)
                        My.Computer.FileSystem.WriteAllText(strShopDir & strLogFile, Environment.NewLine & strAliasSource, True)
                    Else
                        My.Computer.FileSystem.WriteAllText(strShopDir & strLogFile, "#TraderStartLoad - Alias more than 25 characters: " & Date.Now(), True)
                        My.Computer.FileSystem.WriteAllText(strShopDir & strLogFile, Environment.NewLine & strAliasSource, True)
                    End If
                    Continue While
                End If
            End If

            Dim SeventhOrdinal As Integer = myReaderSource.GetOrdinal("SOH")
            If myReaderSource.IsDBNull(SeventhOrdinal) Then
                strSOH = "0"
            Else
                strSOH = myReaderSource.Item(SeventhOrdinal)
            End If

            ' Everything from the last dot is cut when only zeros follow it, so " 12.000" becomes
            ' " 12". The leading space from the query is kept.
            If strSOH.TrimEnd("0"c).EndsWith(".") Then
                strSOH = strSOH.Remove(strSOH.LastIndexOf("."c))
            End If

            If IsDBNull(strSOH) Or IsNothing(strSOH) Then
                strSOH = "0"
            End If

            Try
                ' Products without an alias arrive as an empty string, so they are not added to
                ' the grid. They still count down and move the progress bar.
                If strAliasSource <> "" Then
                    grdSOHBefore.Rows.Add(strBarcodeSource, strDescriptionSource, strPriceSource, strColourSource, strSizeSource, strAliasSource, strSOH)
                End If
                intTotal = intTotal - 1
                lblStatusInfo.Text = intTotal & " Loading trader database."
                prgStatus.Value1 += 1
                Application.DoEvents()

            Catch ex As Exception
                Telerik.WinControls.RadMessageBox.Show("Errors where detected in this line:" & vbCrLf & strBarcodeSource & " - " & strDescriptionSource & " - " & strPriceSource & " - " & strColourSource & " - " & strSizeSource & " - " & strAliasSource & " - " & strSOH & vbCrLf & ex.ToString, "Error", MessageBoxButtons.OK, RadMessageIcon.Error, MessageBoxDefaultButton.Button1)
                If My.Computer.FileSystem.FileExists(strShopDir & strLogFile) Then
                    My.Computer.FileSystem.WriteAllText(strShopDir & strLogFile, Environment.NewLine & "[ERROR]#TraderStartLoad: " & Date.Now(), True)
                    My.Computer.FileSystem.WriteAllText(strShopDir & strLogFile, Environment.NewLine & ex.ToString, True)
                Else
                    My.Computer.FileSystem.WriteAllText(strShopDir & strLogFile, "[ERROR]#TraderStartLoad: " & Date.Now(), True)
                    My.Computer.FileSystem.WriteAllText(strShopDir & strLogFile, Environment.NewLine & ex.ToString, True)
                End If
            End Try
        End While

        ' This resets the bar to a percentage scale once the row loop ends.
        prgStatus.Maximum = 100
        prgStatus.Value1 = 0

        myReaderSource.Close()

        connFBSource.Close()

        lblStatusInfo.Text = "Saving start data to database."
        Application.DoEvents()

        If My.Computer.FileSystem.FileExists(strShopDir & strLogFile) Then
            My.Computer.FileSystem.WriteAllText(strShopDir & strLogFile, Environment.NewLine & "#TraderStartLoad - Saving start data to database: " & Date.Now(), True)
        Else
            My.Computer.FileSystem.WriteAllText(strShopDir & strLogFile, "#TraderStartLoad - Saving start data to database: " & Date.Now(), True)
        End If
        Me.SOHBEFOREBindingSource.MoveFirst()
        Me.Validate()
        ' EndEdit commits any row still being edited through SOHBEFOREBindingSource before Update
        ' writes the DSObdeRa changes.
        Me.SOHBEFOREBindingSource.EndEdit()
        Me.SOH_BEFORETableAdapter.Update(Me.DSObdeRa)
    End Sub

    ''' <summary>
    ''' This is the same load as TraderStartLoad, but it reads the database named by
    ''' dbFirstTraderStart. It logs skipped aliases but not the save step or row errors.
    ''' </summary>
    Public Sub TraderStartLoadFirst()

        Dim connFBSource As New FbConnection
        Dim dbCmdSource As New FbCommand
        Dim myReaderSource As FbDataReader

        Dim SQLSource As String
        Dim strBarcodeSource As String
        Dim strAliasSource As String
        Dim strDescriptionSource As String
        Dim strPriceSource As String
        Dim strColourSource As String = "No Colour"
        Dim strSizeSource As String = "No Size"

        Dim strSOH As String
        Dim intCount As Int32

        Dim strDB As String

        If blnRemote = True Then
            Exit Sub
        End If

        lblStatusInfo.Text = "Loading trader database."
        Application.DoEvents()

        strDB = "character set=WIN1251;data source=localhost;initial catalog=" & dbFirstTraderStart & ";user id=SYSDBA;password=masterkey;Pooling=false;Server Type=1"

        If grdSOHBefore.Rows.Count <> 0 Then
            Dim conn As New FbConnection
            conn.ConnectionString = My.Settings.CSObdeRa
            conn.Open()

            Try
                Dim command As New FbCommand
                command.Connection = conn
                command.CommandText = "delete from SOH_BEFORE"
                command.ExecuteNonQuery()
            Finally
                conn.Close()
            End Try
            Me.SOH_BEFORETableAdapter.Fill(Me.DSObdeRa.SOH_BEFORE)
        End If

        connFBSource.ConnectionString = strDB
        connFBSource.Open()

        'Get barcode, Description, price and soh.
        Select Case cbxShopGroup.Text
            Case "ART"
                SQLSource = "select PM_PRODUCTCODE, PM_DESCRIPTION, PM_CURRENTCOSTPRICE, coalesce(' ' || PA_ALIASCODE, '') as ALIAS_CODE, coalesce(' ' || PL_QTYONHAND, 0) as SOH from PRODUCTS left outer join PRODUCT_ALIAS on (PA_PRODUCTCODE=PM_PRODUCTCODE) left outer join PRODUCT_LEDGER on (PL_STORE_ID=(select IN_STORE_ID from INSTALL) and PL_PRODUCTCODE=PM_PRODUCTCODE) where (pm_status_id <> 4) and (pm_status_id <> 3) order by 1"

            Case "DMF"
                SQLSource = "select PM_PRODUCTCODE, PM_DESCRIPTION, PM_CURRENTCOSTPRICE, coalesce(' ' || PXC_COLOUR_DESCRIPTION, '') as COLOUR, coalesce(' ' || PXS_SIZE_DESCRIPTION, '') as SIZE, coalesce(' ' || PA_ALIASCODE, '') as ALIAS_CODE, coalesce(' ' || PL_QTYONHAND, 0) as SOH from PRODUCTS left outer join PRODUCT_COLOUR on (PXC_PRODUCTCODE=PM_PRODUCTCODE) left outer join PRODUCT_SIZE on (PXS_PRODUCTCODE=PM_PRODUCTCODE) left outer join PRODUCT_ALIAS on (PA_PRODUCTCODE=PM_PRODUCTCODE and PA_SUBTYPE1=coalesce(PXC_COLOURCODE, '') and PA_SUBTYPE2=coalesce(PXS_SIZECODE, '')) left outer join PRODUCT_LEDGER on (PL_STORE_ID=(select IN_STORE_ID from INSTALL) and PL_PRODUCTCODE=PM_PRODUCTCODE and PL_SUBTYPE1=coalesce(PXC_COLOURCODE, '') and PL_SUBTYPE2=coalesce(PXS_SIZECODE, '')) where (pm_status_id <> 4) and (pm_status_id <> 3) order by 1, 3, 4"

            Case "Cre@tivity"
                SQLSource = "select PM_PRODUCTCODE, PM_DESCRIPTION, PM_CURRENTCOSTPRICE, coalesce(' ' || PXC_COLOUR_DESCRIPTION, '') as COLOUR, coalesce(' ' || PXS_SIZE_DESCRIPTION, '') as SIZE, coalesce(' ' || PA_ALIASCODE, '') as ALIAS_CODE, coalesce(' ' || PL_QTYONHAND, 0) as SOH from PRODUCTS left outer join PRODUCT_COLOUR on (PXC_PRODUCTCODE=PM_PRODUCTCODE) left outer join PRODUCT_SIZE on (PXS_PRODUCTCODE=PM_PRODUCTCODE) left outer join PRODUCT_ALIAS on (PA_PRODUCTCODE=PM_PRODUCTCODE and PA_SUBTYPE1=coalesce(PXC_COLOURCODE, '') and PA_SUBTYPE2=coalesce(PXS_SIZECODE, '')) left outer join PRODUCT_LEDGER on (PL_STORE_ID=(select IN_STORE_ID from INSTALL) and PL_PRODUCTCODE=PM_PRODUCTCODE and PL_SUBTYPE1=coalesce(PXC_COLOURCODE, '') and PL_SUBTYPE2=coalesce(PXS_SIZECODE, '')) where (pm_status_id <> 4) and (pm_status_id <> 3) order by 1, 3, 4"

            Case Else
                Telerik.WinControls.RadMessageBox.Show("Shop group not selected.", "Information", MessageBoxButtons.OK, RadMessageIcon.Info, MessageBoxDefaultButton.Button1)
                cbxShopGroup.Focus()
                lblStatusInfo.Text = "Ready"
                connFBSource.Close()
                Exit Sub
        End Select

        dbCmdSource.Connection = connFBSource
        dbCmdSource.CommandText = SQLSource
        myReaderSource = dbCmdSource.ExecuteReader()

        intCount = 0

        While myReaderSource.Read()
            intCount = intCount + 1

        End While

        myReaderSource.Close()

        prgStatus.Maximum = intCount
        prgStatus.Value1 = 0

        Dim intTotal As Int32 = intCount + 1

        myReaderSource = dbCmdSource.ExecuteReader()

        If docSOH.DockState = DockState.Hidden Then
            dockMain.AddDocument(docSOH)
        End If

        docSOH.Select()

        While myReaderSource.Read()

            Dim FirstOrdinal As Integer = myReaderSource.GetOrdinal("PM_PRODUCTCODE")
            If myReaderSource.IsDBNull(FirstOrdinal) Then
                strBarcodeSource = "No Product Code"
            Else
                strBarcodeSource = myReaderSource.Item(FirstOrdinal)
            End If

            Dim SecondOrdinal As Integer = myReaderSource.GetOrdinal("PM_DESCRIPTION")
            If myReaderSource.IsDBNull(SecondOrdinal) Then
                strDescriptionSource = "No Description"
            Else
                strDescriptionSource = myReaderSource.Item(SecondOrdinal)
            End If

            Dim ThirdOrdinal As Integer = myReaderSource.GetOrdinal("PM_CURRENTCOSTPRICE")
            If myReaderSource.IsDBNull(ThirdOrdinal) OrElse CStr(myReaderSource.Item(ThirdOrdinal)) = "" Then
                strPriceSource = "0"
            Else
                strPriceSource = myReaderSource.Item(ThirdOrdinal)
            End If

            Select Case cbxShopGroup.Text
                Case "ART"
                Case "DMF"
                    Dim FourthOrdinal As Integer = myReaderSource.GetOrdinal("COLOUR")
                    If myReaderSource.IsDBNull(FourthOrdinal) Then
                        strColourSource = "No Colour"
                    Else
                        strColourSource = myReaderSource.Item(FourthOrdinal)
                    End If

                    Dim FifthOrdinal As Integer = myReaderSource.GetOrdinal("SIZE")
                    If myReaderSource.IsDBNull(FifthOrdinal) Then
                        strSizeSource = "No Size"
                    Else
                        strSizeSource = myReaderSource.Item(FifthOrdinal)
                    End If
                Case "Cre@tivity"
                    Dim FourthOrdinal As Integer = myReaderSource.GetOrdinal("COLOUR")
                    If myReaderSource.IsDBNull(FourthOrdinal) Then
                        strColourSource = "No Colour"
                    Else
                        strColourSource = myReaderSource.Item(FourthOrdinal)
                    End If

                    Dim FifthOrdinal As Integer = myReaderSource.GetOrdinal("SIZE")
                    If myReaderSource.IsDBNull(FifthOrdinal) Then
                        strSizeSource = "No Size"
                    Else
                        strSizeSource = myReaderSource.Item(FifthOrdinal)
                    End If
            End Select

            Dim SixthOrdinal As Integer = myReaderSource.GetOrdinal("ALIAS_CODE")
            If myReaderSource.IsDBNull(SixthOrdinal) Then
                strAliasSource = "No Alias"
            Else
                strAliasSource = myReaderSource.Item(SixthOrdinal)
                ' The same 25-character limit applies as in TraderStartLoad, with the leading
                ' space from the query counted.
                If strAliasSource.Length >= 26 Then
                    intTotal = intTotal - 1
                    lblStatusInfo.Text = intTotal & " Code skipped incorrect length."
                    prgStatus.Value1 += 1
                    Application.DoEvents()
                    If My.Computer.FileSystem.FileExists(strShopDir & strLogFile) Then
                        My.Computer.FileSystem.WriteAllText(strShopDir & strLogFile, Environment.NewLine & "#TraderStartLoadFirst - Alias more than 25 characters: " & Date.Now(), True)
                        My.Computer.FileSystem.WriteAllText(strShopDir & strLogFile, Environment.NewLine & strAliasSource, True)
                    Else
                        My.Computer.FileSystem.WriteAllText(strShopDir & strLogFile, "#TraderStartLoadFirst - Alias more than 25 characters: " & Date.Now(), True)
                        My.Computer.FileSystem.WriteAllText(strShopDir & strLogFile, Environment.NewLine & strAliasSource, True)
                    End If
                    Continue While
                End If
            End If

            Dim SeventhOrdinal As Integer = myReaderSource.GetOrdinal("SOH")
            If myReaderSource.IsDBNull(SeventhOrdinal) Then
                strSOH = "0"
            Else
                strSOH = myReaderSource.Item(SeventhOrdinal)
            End If
            If strSOH.TrimEnd("0"c).EndsWith(".") Then
                strSOH = strSOH.Remove(strSOH.LastIndexOf("."c))
            End If

            If IsDBNull(strSOH) Or IsNothing(strSOH) Then
                strSOH = "0"
            End If

            Try
                If strAliasSource <> "" Then
                    grdSOHBefore.Rows.Add(strBarcodeSource, strDescriptionSource, strPriceSource, strColourSource, strSizeSource, strAliasSource, strSOH)
                End If
                intTotal = intTotal - 1
                lblStatusInfo.Text = intTotal & " Loading trader database."
                prgStatus.Value1 += 1
                Application.DoEvents()

            Catch ex As Exception
                Telerik.WinControls.RadMessageBox.Show("Errors where detected in this line:" & vbCrLf & strBarcodeSource & " - " & strDescriptionSource & " - " & strPriceSource & " - " & strColourSource & " - " & strSizeSource & " - " & strAliasSource & " - " & strSOH & vbCrLf & ex.ToString, "Error", MessageBoxButtons.OK, RadMessageIcon.Error, MessageBoxDefaultButton.Button1)
            End Try
        End While

        prgStatus.Maximum = 100
        prgStatus.Value1 = 0

        myReaderSource.Close()

        connFBSource.Close()

        lblStatusInfo.Text = "Saving start data to database."
        Application.DoEvents()

        Me.SOHBEFOREBindingSource.MoveFirst()
        Me.Validate()
        Me.SOHBEFOREBindingSource.EndEdit()
        Me.SOH_BEFORETableAdapter.Update(Me.DSObdeRa)
    End Sub

End Class
