' Manages a layer list in which column 3 of each row holds "On" or "Off" and column 2 holds a
' color as an OLE color number. The two bulk buttons set column 3 on every row, while the toggle
' button and a double-click flip it only on selected rows. The list view is owner-drawn, so the
' header and sub-item handlers decide how each cell is painted, turning column 2 into a color
' swatch. The column 3 text is the only state these handlers share.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System.Drawing
Imports System.Windows.Forms

Partial Friend Class LayersDialog
	Inherits System.Windows.Forms.Form

  ''' <summary>
  ''' Sets every row to "Off"; a row without column 3 gets it inserted at index 3, which requires
  ''' exactly three existing subitems.
  ''' </summary>
  Private Sub btnAllOff_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnAllOff.Click
    Dim item As ListViewItem
    Dim i As Int16

    For i = 0 To LayerView.Items.Count - 1
      item = LayerView.Items(i)
      If item.SubItems.Count > 3 Then
        item.SubItems(3).Text = "Off"
      Else
        item.SubItems.Insert(3, New ListViewItem.ListViewSubItem(Nothing, "Off"))
      End If
    Next i
  End Sub
  ''' <summary>
  ''' Mirrors btnAllOff_Click but writes "On".
  ''' </summary>
  Private Sub btnAllOn_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnAllOn.Click
    Dim item As ListViewItem
    Dim i As Int16

    For i = 0 To LayerView.Items.Count - 1
      item = LayerView.Items(i)
      If item.SubItems.Count > 3 Then
        item.SubItems(3).Text = "On"
      Else
        item.SubItems.Insert(3, New ListViewItem.ListViewSubItem(Nothing, "On"))
      End If
    Next i
  End Sub
  ''' <summary>
  ''' Flips "On" to "Off" and back on selected rows; rows without column 3 or with any other text
  ''' are left unchanged.
  ''' </summary>
  Private Sub btnToggle_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnToggle.Click
    Dim item As ListViewItem
    Dim i As Int16

    For i = 0 To LayerView.Items.Count - 1
      item = LayerView.Items(i)
      If item.Selected And item.SubItems.Count > 3 Then
        If item.SubItems(3).Text = "On" Then
          If item.SubItems.Count > 3 Then
            item.SubItems(3).Text = "Off"
          Else
            item.SubItems.Insert(3, New ListViewItem.ListViewSubItem(Nothing, "Off"))
          End If
        ElseIf item.SubItems(3).Text = "Off" Then
          If item.SubItems.Count > 3 Then
            item.SubItems(3).Text = "On"
          Else
            item.SubItems.Insert(3, New ListViewItem.ListViewSubItem(Nothing, "On"))
          End If
        End If
      End If
    Next i
  End Sub

  ''' <summary>
  ''' Same toggle as btnToggle_Click, so a double-click acts on the whole current selection.
  ''' </summary>
  Private Sub LayerView_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles LayerView.DoubleClick
    Dim item As ListViewItem
    Dim i As Int16

    For i = 0 To LayerView.Items.Count - 1
      item = LayerView.Items(i)
      If item.Selected And item.SubItems.Count > 3 Then
        If item.SubItems(3).Text = "On" Then
          If item.SubItems.Count > 3 Then
            item.SubItems(3).Text = "Off"
          Else
            item.SubItems.Insert(3, New ListViewItem.ListViewSubItem(Nothing, "Off"))
          End If
        ElseIf item.SubItems(3).Text = "Off" Then
          If item.SubItems.Count > 3 Then
            item.SubItems(3).Text = "On"
          Else
            item.SubItems.Insert(3, New ListViewItem.ListViewSubItem(Nothing, "On"))
          End If
        End If
      End If
    Next i
  End Sub

  ''' <summary>
  ''' Owner drawing also covers headers, so without this they would not be painted.
  ''' </summary>
  Private Sub LayerView_DrawColumnHeader(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawListViewColumnHeaderEventArgs) Handles LayerView.DrawColumnHeader
    e.DrawDefault = True
  End Sub

  Private Sub LayerView_DrawSubItem(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DrawListViewSubItemEventArgs) Handles LayerView.DrawSubItem
    If e.Item.Selected Then
      ' Always draw default for selected items.
      e.DrawDefault = True
      Return
    End If
    If e.ColumnIndex = 2 Then
      ' For column 2 we display the color.
      e.SubItem.BackColor = ColorTranslator.FromOle(VB.Conversion.Int(e.Item.SubItems(2).Text))
      e.SubItem.ForeColor = ColorTranslator.FromOle(VB.Conversion.Int(e.Item.SubItems(2).Text))
      e.DrawBackground()
      e.DrawText()
      Return
    End If
    ' All other columns of unselected rows are drawn black on white.
    e.SubItem.BackColor = Color.White
    e.SubItem.ForeColor = Color.Black
    e.DrawBackground()
    e.DrawText()
  End Sub

End Class
