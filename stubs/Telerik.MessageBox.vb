' Stand-in for Telerik UI for WinForms RadMessageBox. Written for this project from its callers in
' src/: a modal dialog with the caption as its title, the message in a label and one button per
' choice, returning the DialogResult of the button the user picked.

Namespace Telerik.WinControls

    Public Enum RadMessageIcon
        None
        Info
        Question
        [Error]
    End Enum

    Public Class RadMessageBox

        Public Shared Function Show(text As String, Optional caption As String = "",
                                    Optional buttons As MessageBoxButtons = MessageBoxButtons.OK,
                                    Optional icon As RadMessageIcon = RadMessageIcon.None,
                                    Optional defaultButton As MessageBoxDefaultButton = MessageBoxDefaultButton.Button1) As DialogResult
            Dim choices As DialogResult()
            Select Case buttons
                Case MessageBoxButtons.OKCancel : choices = {DialogResult.OK, DialogResult.Cancel}
                Case MessageBoxButtons.YesNo : choices = {DialogResult.Yes, DialogResult.No}
                Case MessageBoxButtons.YesNoCancel : choices = {DialogResult.Yes, DialogResult.No, DialogResult.Cancel}
                Case MessageBoxButtons.RetryCancel : choices = {DialogResult.Retry, DialogResult.Cancel}
                Case MessageBoxButtons.AbortRetryIgnore : choices = {DialogResult.Abort, DialogResult.Retry, DialogResult.Ignore}
                Case Else : choices = {DialogResult.OK}
            End Select
            Using f As New Form With {.Text = caption, .FormBorderStyle = FormBorderStyle.FixedDialog, .MinimizeBox = False,
                                      .MaximizeBox = False, .ShowInTaskbar = False, .StartPosition = FormStartPosition.CenterScreen}
                Dim left = 12
                If icon <> RadMessageIcon.None Then
                    Dim pic = {SystemIcons.Information, SystemIcons.Question, SystemIcons.Error}(icon - 1)
                    f.Controls.Add(New PictureBox With {.Image = pic.ToBitmap(), .Bounds = New Rectangle(12, 12, 32, 32)})
                    left = 56
                End If
                Dim lbl As New Label With {.Text = text, .AutoSize = True, .MaximumSize = New Size(600, 0), .Location = New Point(left, 16)}
                f.Controls.Add(lbl)
                Dim top = Math.Max(lbl.PreferredSize.Height + 16, 44) + 16
                Dim width = Math.Max(left + lbl.PreferredSize.Width + 12, 12 + choices.Length * 86)
                For i = 0 To choices.Length - 1
                    ' Button captions are the DialogResult names, such as Yes or Cancel, and are
                    ' not taken from a localization provider as Telerik's RadMessageBox captions
                    ' are.
                    Dim b As New Button With {.Text = choices(i).ToString(), .DialogResult = choices(i), .Size = New Size(80, 26),
                                              .Location = New Point(width - (choices.Length - i) * 86, top)}
                    f.Controls.Add(b)
                    If i = CInt(defaultButton) \ 256 Then f.AcceptButton = b : f.ActiveControl = b
                    If choices(i) = DialogResult.Cancel Then f.CancelButton = b
                Next
                f.ClientSize = New Size(width, top + 38)
                Return f.ShowDialog()
            End Using
        End Function

    End Class

End Namespace
