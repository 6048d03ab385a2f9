' Saves the stock-on-hand grids and formats one grid column for display. The save handler checks
' that a shop and a grid choice are selected and asks for confirmation. It then pushes pending
' edits from the start grid, the end grid or both through their table adapters and reloads each
' table. The shared blnTrading flag gates the end grid, so for a non-trading shop only the start
' grid is written. The formatting handler shows the ZN_ALIEN column's value as Yes or No.
Imports System.Data.SqlClient
Imports System.Deployment.Application

Imports FirebirdSql.Data.FirebirdClient
Imports Telerik.WinControls.UI
Imports Telerik.WinControls
Imports Telerik.WinControls.Data
Imports Telerik.WinControls.Themes

Partial Public Class ObdeRaMainForm
    Inherits Telerik.WinControls.UI.ShapedForm

    ''' <summary>
    ''' Each save commits in the same order: validate, end the binding source edit, update, then
    ''' fill. Skipping EndEdit would leave the row being edited out of the update.
    ''' </summary>
    Private Sub btnSOHSave_Click(sender As Object, e As EventArgs) Handles btnSOHSave.Click
        If cbxShopName.Text = "" Then
            RadMessageBox.Show("No shop selected, select a shop first.", "Error", MessageBoxButtons.OK, RadMessageIcon.Error)
            cbxShopName.Focus()
            Exit Sub
        End If
        If cbxSOH.Text = "" Then
            RadMessageBox.Show("Select grid to work with first.", "Error", MessageBoxButtons.OK, RadMessageIcon.Error)
            cbxSOH.Focus()
            Exit Sub
        End If
        If cbxSOH.Text = "SOH Start" Then
            If RadMessageBox.Show("This will save the stock on hand start grid." & vbNewLine &
                                  "Do you want to continue?", "Question", MessageBoxButtons.YesNo, RadMessageIcon.Error) <> DialogResult.Yes Then
                Exit Sub
            End If
            Try
                Me.Validate()
                Me.SOHBEFOREBindingSource.EndEdit()
                Me.SOH_BEFORETableAdapter.Update(Me.DSObdeRa)
                ' Refilling after Update reloads the table so the grid shows what is now stored.
                Me.SOH_BEFORETableAdapter.Fill(DSObdeRa.SOH_BEFORE)
            Catch ex As Exception
                RadMessageBox.Show(ex.ToString)
                Exit Sub
            End Try
        ElseIf cbxSOH.Text = "SOH End" Then
            ' An end count is refused for a non-trading shop before any confirmation is asked.
            If blnTrading = False Then
                RadMessageBox.Show(cbxShopName.Text & " not trading. Stock on hand end can not be saved.", "Information", MessageBoxButtons.OK, RadMessageIcon.Info)
                Exit Sub
            End If
            If RadMessageBox.Show("This will save the stock on hand end grid." & vbNewLine &
                                  "Do you want to continue?", "Question", MessageBoxButtons.YesNo, RadMessageIcon.Error) <> DialogResult.Yes Then
                Exit Sub
            End If
            Me.Validate()
            Me.SOHAFTERBindingSource.EndEdit()
            Me.SOH_AFTERTableAdapter.Update(Me.DSObdeRa)
            Me.SOH_AFTERTableAdapter.Fill(DSObdeRa.SOH_AFTER)
        ElseIf cbxSOH.Text = "Both" Then
            If RadMessageBox.Show("This will save the stock on hand start and end grid." & vbNewLine &
                                  "Do you want to continue?", "Question", MessageBoxButtons.YesNo, RadMessageIcon.Error) <> DialogResult.Yes Then
                Exit Sub
            End If
            Me.Validate()
            Me.SOHBEFOREBindingSource.EndEdit()
            Me.SOH_BEFORETableAdapter.Update(Me.DSObdeRa)
            Me.SOH_BEFORETableAdapter.Fill(DSObdeRa.SOH_BEFORE)
            ' The start grid is already stored at this point. Whichever message appears, the final
            ' success message below still follows it.
            If blnTrading = False Then
                RadMessageBox.Show(cbxShopName.Text & " not trading. Start stock on hand saved, end stock on hand can not be saved.", "Information", MessageBoxButtons.OK, RadMessageIcon.Info)
            Else
                Me.SOHAFTERBindingSource.EndEdit()
                Me.SOH_AFTERTableAdapter.Update(Me.DSObdeRa)
                Me.SOH_AFTERTableAdapter.Fill(DSObdeRa.SOH_AFTER)
                RadMessageBox.Show("Start and end stock on hand saved.", "Information", MessageBoxButtons.OK, RadMessageIcon.Info)
            End If
        Else
            ' Any other grid choice returns without saving or showing a message.
            Exit Sub
        End If
        RadMessageBox.Show("Save sucessfull.", "Information", MessageBoxButtons.OK, RadMessageIcon.Info)
    End Sub

    Private Sub OnRadGridViewCellFormatting(sender As Object, e As CellFormattingEventArgs)

        Dim columnName As String = e.Column.Name
        Dim cellValue = e.Row.Cells(columnName).Value

        ' Resetting the local DrawText value clears state left by earlier formatting, since cell
        ' elements can be reused for other cells.
        e.CellElement.ResetValue(LightVisualElement.DrawTextProperty, ValueResetFlags.Local)

        If columnName = "ZN_ALIEN" Then
            ' Object.Equals compares type and value, so only a boxed Integer 1 gives Yes. A Short
            ' 1, a Decimal 1 or Nothing gives No.
            e.CellElement.Text = If(Object.Equals(cellValue, 1), "Yes", "No")
        End If

    End Sub

End Class
