' Edits layer states in place in the State column (subitem index 3) of LayerView, writing the
' literal text "On" or "Off"; no code here adds rows or reads the states back. All Off and All On
' rewrite every row, while the Toggle button and a double-click flip only the selected rows with
' identical logic. Because LayerView is owner-drawn, the two Draw handlers must paint every header
' and cell, and they paint the Color column from a number stored as text in subitem 2.
Option Strict Off
Option Explicit On
Partial Friend Class LayersDialog
    Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code "
    <System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub


#End Region

    ''' <summary>
    ''' Sets every row's State to "Off", inserting the State subitem where a row lacks one; Insert
    ''' at index 3 requires the row to hold at least three subitems (Number, Name, Color).
    ''' </summary>
    Private Sub btnAllOff_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnAllOff.Click
        Dim Item As System.Windows.Forms.ListViewItem

        ' The Short counter covers row indexes up to 32767.
        Dim iLayerIndex As Short
        For iLayerIndex = 0 To LayerView.Items.Count - 1
            Item = LayerView.Items.Item(iLayerIndex)
            If Item.SubItems.Count > 3 Then
                Item.SubItems.Item(3).Text = "Off"
            Else
                Item.SubItems.Insert(3, New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, "Off"))
            End If
        Next

    End Sub

    ''' <summary>
    ''' Same as All Off, but writes "On" into every row.
    ''' </summary>
    Private Sub btnAllOn_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnAllOn.Click
        Dim Item As System.Windows.Forms.ListViewItem

        Dim iLayerIndex As Short
        For iLayerIndex = 0 To LayerView.Items.Count - 1
            Item = LayerView.Items.Item(iLayerIndex)
            If Item.SubItems.Count > 3 Then
                Item.SubItems.Item(3).Text = "On"
            Else
                Item.SubItems.Insert(3, New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, "On"))
            End If
        Next

    End Sub

    ''' <summary>
    ''' For each selected row, "On" becomes "Off" and "Off" becomes "On"; any other State text is
    ''' left unchanged, and unselected rows are untouched.
    ''' </summary>
    Private Sub btnToggle_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnToggle.Click
        Dim Item As System.Windows.Forms.ListViewItem

        Dim iLayerIndex As Short
        For iLayerIndex = 0 To LayerView.Items.Count - 1
            Item = LayerView.Items.Item(iLayerIndex)
            ' A row without a State subitem has no state to flip.
            If Item.Selected And Item.SubItems.Count > 3 Then
                If Item.SubItems.Item(3).Text = "On" Then
                    If Item.SubItems.Count > 3 Then
                        Item.SubItems.Item(3).Text = "Off"
                    Else
                        Item.SubItems.Insert(3, New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, "Off"))
                    End If
                ElseIf Item.SubItems.Item(3).Text = "Off" Then
                    If Item.SubItems.Count > 3 Then
                        Item.SubItems.Item(3).Text = "On"
                    Else
                        Item.SubItems.Insert(3, New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, "On"))
                    End If
                End If
            End If
        Next

    End Sub

    ''' <summary>
    ''' Flips the selected rows exactly as the Toggle button does.
    ''' </summary>
    Private Sub LayerView_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles LayerView.DoubleClick
        Dim Item As System.Windows.Forms.ListViewItem

        Dim iLayerIndex As Short
        For iLayerIndex = 0 To LayerView.Items.Count - 1
            Item = LayerView.Items.Item(iLayerIndex)
            If Item.Selected And Item.SubItems.Count > 3 Then
                If Item.SubItems.Item(3).Text = "On" Then
                    If Item.SubItems.Count > 3 Then
                        Item.SubItems.Item(3).Text = "Off"
                    Else
                        Item.SubItems.Insert(3, New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, "Off"))
                    End If
                ElseIf Item.SubItems.Item(3).Text = "Off" Then
                    If Item.SubItems.Count > 3 Then
                        Item.SubItems.Item(3).Text = "On"
                    Else
                        Item.SubItems.Insert(3, New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, "On"))
                    End If
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' With OwnerDraw on, headers are not painted unless handled; DrawDefault lets the system draw
    ''' them normally.
    ''' </summary>
    Private Sub LayerView_DrawColumnHeader(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawListViewColumnHeaderEventArgs) Handles LayerView.DrawColumnHeader
        e.DrawDefault = True
    End Sub
    Private Sub LayerView_DrawSubItem(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawListViewSubItemEventArgs) Handles LayerView.DrawSubItem
        ' Selected rows use default drawing, so the selection highlight shows instead of the
        ' custom colours.
        If (e.Item.Selected) Then
            e.DrawDefault = True
        ElseIf (e.ColumnIndex = 2) Then
            Dim RowColor As System.Drawing.Color = System.Drawing.ColorTranslator.FromOle(Int(e.Item.SubItems(2).Text))
            If e.SubItem.BackColor <> RowColor Then e.SubItem.BackColor = RowColor
            If e.SubItem.ForeColor <> RowColor Then e.SubItem.ForeColor = RowColor
            e.DrawBackground()
            e.DrawText()
        Else
            ' These assignments change the stored subitem colours, not only this paint pass, and each
            ' one draws the list again, so a colour is set only where it differs.
            If e.SubItem.BackColor <> System.Drawing.Color.White Then e.SubItem.BackColor = System.Drawing.Color.White
            If e.SubItem.ForeColor <> System.Drawing.Color.Black Then e.SubItem.ForeColor = System.Drawing.Color.Black
            e.DrawBackground()
            e.DrawText()
        End If
    End Sub
End Class
