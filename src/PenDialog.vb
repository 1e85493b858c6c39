' Stores each pen's style, width and colour as text in the list columns and keeps the edit
' controls in step with the rows. Selecting a row loads its values into the controls. A change
' made in a control is then written into every selected row. The style column
' holds the combo index minus one, and the colour column holds an OLE colour integer that the draw
' handler paints.
Option Strict Off
Option Explicit On
Friend Class PenDialog
    Inherits System.Windows.Forms.Form
    ' True while a row's values are loaded into the controls, so that loading writes into no row.
    Private LoadingRow As Boolean
    ''' <summary>
    ''' Writes the chosen style's code into column 1 of each selected row, or inserts that subitem
    ''' if the row lacks it. "Default" (index 0) is stored as "-1", and "Dash" (index 2) as " 1",
    ''' because Str pads non-negative numbers with a space.
    ''' </summary>
    Private Sub CmbStyle_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmbStyle.SelectedIndexChanged
        Dim i As Short
        Dim Item As System.Windows.Forms.ListViewItem

        If PenView.Items.Count > 0 And Not LoadingRow Then
            For i = 0 To PenView.Items.Count - 1
                Item = PenView.Items(i)
                If Item.Selected = True Then
                    If Item.SubItems.Count > 1 Then
                        Item.SubItems(1).Text = Str(CmbStyle.SelectedIndex - 1)
                    Else
                        Item.SubItems.Insert(1, New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, Str(CmbStyle.SelectedIndex - 1)))
                    End If
                End If
            Next i
        End If

    End Sub
    ''' <summary>
    ''' Runs on every keystroke and copies the width text into column 2 unchecked.
    ''' </summary>
    Private Sub EdtWidth_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles EdtWidth.TextChanged
        Dim i As Short
        Dim Item As System.Windows.Forms.ListViewItem

        If PenView.Items.Count > 0 And Not LoadingRow Then
            For i = 0 To PenView.Items.Count - 1
                Item = PenView.Items(i)
                If Item.Selected = True Then
                    If Item.SubItems.Count > 2 Then
                        Item.SubItems(2).Text = EdtWidth.Text
                    Else
                        Item.SubItems.Insert(2, New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, EdtWidth.Text))
                    End If
                End If
            Next i
        End If
    End Sub
    ''' <summary>
    ''' Stores the picked colour as its OLE integer, so pure red is saved as "255".
    ''' </summary>
    Private Sub Image1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Image1.Click
        Dim i As Short
        Dim Item As System.Windows.Forms.ListViewItem

        If ColorDialogColor.ShowDialog() <> System.Windows.Forms.DialogResult.OK Then Exit Sub
        Image1.BackColor = ColorDialogColor.Color
        If PenView.Items.Count > 0 Then
            For i = 0 To PenView.Items.Count - 1
                Item = PenView.Items(i)
                If Item.Selected = True Then
                    If Item.SubItems.Count > 3 Then
                        Item.SubItems(3).Text = System.Drawing.ColorTranslator.ToOle(Image1.BackColor).ToString()
                    Else
                        Item.SubItems.Insert(3, New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, System.Drawing.ColorTranslator.ToOle(Image1.BackColor).ToString()))
                    End If
                End If
            Next i
        End If
    End Sub

    Private Sub PenView_DrawColumnHeader(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawListViewColumnHeaderEventArgs) Handles PenView.DrawColumnHeader
        e.DrawBackground()
        e.DrawText()
    End Sub

    ''' <summary>
    ''' Selected rows get the standard highlight. Otherwise column 3 paints both background and text
    ''' in the stored colour, which hides the number. Column 3 text that is not numeric makes the
    ''' conversion throw.
    ''' </summary>
    Private Sub PenView_DrawSubItem(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawListViewSubItemEventArgs) Handles PenView.DrawSubItem
        If e.Item.Selected = True Then
            e.DrawDefault = True
        Else
            If e.ColumnIndex = 3 Then
                Dim RowColor As System.Drawing.Color = System.Drawing.ColorTranslator.FromOle(Int(e.Item.SubItems(3).Text))
                If e.SubItem.BackColor <> RowColor Then e.SubItem.BackColor = RowColor
                If e.SubItem.ForeColor <> RowColor Then e.SubItem.ForeColor = RowColor
                e.DrawBackground()
                e.DrawText()
            Else
                If e.SubItem.BackColor <> System.Drawing.Color.White Then e.SubItem.BackColor = System.Drawing.Color.White
                If e.SubItem.ForeColor <> System.Drawing.Color.Black Then e.SubItem.ForeColor = System.Drawing.Color.Black
                e.DrawBackground()
                e.DrawText()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Loads the swatch, then the width, then the style from the event's row. Setting EdtWidth.Text
    ''' and CmbStyle.SelectedIndex raises their change handlers, which LoadingRow keeps from writing
    ''' that row's values into the other selected rows.
    ''' </summary>
    Private Sub PenView_ItemSelectionChanged(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ListViewItemSelectionChangedEventArgs) Handles PenView.ItemSelectionChanged
        Dim StyleCode As Double

        LoadingRow = True
        Image1.BackColor = System.Drawing.ColorTranslator.FromOle(Int(e.Item.SubItems(3).Text))
        EdtWidth.Text = e.Item.SubItems(2).Text

        ' CDbl accepts Str's padded output such as " 3". Codes -1 to 4 map to combo indexes 0 to
        ' 5, and any other code falls back to "Default".
        StyleCode = Int(CDbl(e.Item.SubItems(1).Text))
        If StyleCode = -1 Then
            CmbStyle.SelectedIndex = 0
        ElseIf StyleCode = 0 Then
            CmbStyle.SelectedIndex = 1
        ElseIf StyleCode = 1 Then
            CmbStyle.SelectedIndex = 2
        ElseIf StyleCode = 2 Then
            CmbStyle.SelectedIndex = 3
        ElseIf StyleCode = 3 Then
            CmbStyle.SelectedIndex = 4
        ElseIf StyleCode = 4 Then
            CmbStyle.SelectedIndex = 5
        Else
            CmbStyle.SelectedIndex = 0
        End If
        LoadingRow = False
    End Sub
End Class
