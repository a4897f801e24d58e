' Shows comment text read from frmReceivablesSummary.Comments in an editable box and, on OK,
' writes the edited text back to both frmReceivableDetails and frmReceivablesSummary unless the
' box is read-only. Escape closes without writing anything back. A left-button drag on the form
' body moves the window: MouseDown records the press point, MouseMove shifts the form by the
' cursor's offset from it, and MouseUp ends the drag.
Option Strict On
Option Explicit On
Option Infer Off

Public Class frmHistory

    ' ==============================================================================================================================
    ' Form to view/edit comments on billing item.
    ' ==============================================================================================================================

    ' For form drag
    Dim IsFormBeingDragged As Boolean = False
    Dim MouseDownX As Integer
    Dim MouseDownY As Integer

#Region "Action buttons"

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        ' In read-only mode the form is a viewer only, so OK just closes.
        If txtHistory.ReadOnly = False Then
            ' update comments from calling screen
            frmReceivableDetails.Comments = txtHistory.Text
            ' Load reads only frmReceivablesSummary.Comments, so that copy is what the next
            ' opening shows.
            frmReceivablesSummary.Comments = txtHistory.Text
        End If
        Close()
    End Sub

    Private Sub frmHistory_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Setting Text raises TextChanged, so the length counter is filled on load as well.
        txtHistory.Text = frmReceivablesSummary.Comments
        ' Places the caret after the last character with nothing selected, so typing appends. For
        ' example, 120 characters puts the caret at 120.
        txtHistory.SelectionStart = txtHistory.TextLength
        txtHistory.SelectionLength = 0
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub frmHistory_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then Close()
    End Sub

    Private Sub frmHistory_MouseDown(sender As Object, e As MouseEventArgs) Handles MyBase.MouseDown
        If (e.Button = Windows.Forms.MouseButtons.Left) Then
            IsFormBeingDragged = True
            MouseDownX = e.X
            MouseDownY = e.Y
        End If
    End Sub

    Private Sub frmHistory_MouseMove(sender As Object, e As MouseEventArgs) Handles MyBase.MouseMove
        If IsFormBeingDragged = True Then
            Dim temp As Point = Me.Location
            ' e.X is relative to the form, so the offset from the press point is the distance
            ' moved. Pressed at X=10 and now at X=25, the form shifts 15 px right and the cursor
            ' is back at X=10 on it.
            temp.X += e.X - MouseDownX
            temp.Y += e.Y - MouseDownY
            Me.Location = temp
        End If
    End Sub

    Private Sub frmHistory_MouseUp(sender As Object, e As MouseEventArgs) Handles MyBase.MouseUp
        If e.Button = Windows.Forms.MouseButtons.Left Then
            IsFormBeingDragged = False
        End If
    End Sub

    Private Sub txtHistory_TextChanged(sender As Object, e As EventArgs) Handles txtHistory.TextChanged
        ' Only reports the length, for example 250/4000.
        lblTextLength.Text = txtHistory.TextLength & "/4000"
    End Sub

#End Region

End Class
