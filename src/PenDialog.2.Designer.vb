<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Friend Class PenDialog
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
        Me.ColorDialogColor = New System.Windows.Forms.ColorDialog
        Me.CmbStyle = New System.Windows.Forms.ComboBox
        Me.PenView = New System.Windows.Forms.ListView
        Me._PenView_ColumnHeader_1 = New System.Windows.Forms.ColumnHeader
        Me._PenView_ColumnHeader_2 = New System.Windows.Forms.ColumnHeader
        Me._PenView_ColumnHeader_3 = New System.Windows.Forms.ColumnHeader
        Me._PenView_ColumnHeader_4 = New System.Windows.Forms.ColumnHeader
        Me.EdtWidth = New System.Windows.Forms.TextBox
        Me.CancelButton_Renamed = New System.Windows.Forms.Button
        Me.OKButton = New System.Windows.Forms.Button
        Me.Image1 = New System.Windows.Forms.PictureBox
        Me.ShpColor = New System.Windows.Forms.Label
        CType(Me.Image1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'CmbStyle
        '
        Me.CmbStyle.BackColor = System.Drawing.SystemColors.Window
        Me.CmbStyle.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmbStyle.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CmbStyle.Items.AddRange(New Object() {"Default", "Solid", "Dash", "Dot", "DashDot", "DashDotDot"})
        Me.CmbStyle.Location = New System.Drawing.Point(312, 80)
        Me.CmbStyle.Name = "CmbStyle"
        Me.CmbStyle.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmbStyle.Size = New System.Drawing.Size(81, 21)
        Me.CmbStyle.TabIndex = 4
        Me.CmbStyle.Text = "Default"
        '
        'PenView
        '
        Me.PenView.BackColor = System.Drawing.SystemColors.Window
        Me.PenView.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me._PenView_ColumnHeader_1, Me._PenView_ColumnHeader_2, Me._PenView_ColumnHeader_3, Me._PenView_ColumnHeader_4})
        Me.PenView.ForeColor = System.Drawing.SystemColors.WindowText
        Me.PenView.FullRowSelect = True
        Me.PenView.GridLines = True
        Me.PenView.HideSelection = False
        Me.PenView.Location = New System.Drawing.Point(0, 0)
        Me.PenView.Name = "PenView"
        Me.PenView.OwnerDraw = True
        Me.PenView.Size = New System.Drawing.Size(297, 209)
        Me.PenView.TabIndex = 3
        Me.PenView.UseCompatibleStateImageBehavior = False
        Me.PenView.View = System.Windows.Forms.View.Details
        '
        '_PenView_ColumnHeader_1
        '
        Me._PenView_ColumnHeader_1.Text = "Number"
        Me._PenView_ColumnHeader_1.Width = 64
        '
        '_PenView_ColumnHeader_2
        '
        Me._PenView_ColumnHeader_2.Text = "Style"
        Me._PenView_ColumnHeader_2.Width = 54
        '
        '_PenView_ColumnHeader_3
        '
        Me._PenView_ColumnHeader_3.Text = "Width"
        Me._PenView_ColumnHeader_3.Width = 62
        '
        '_PenView_ColumnHeader_4
        '
        Me._PenView_ColumnHeader_4.Text = "Color"
        Me._PenView_ColumnHeader_4.Width = 87
        '
        'EdtWidth
        '
        Me.EdtWidth.AcceptsReturn = True
        Me.EdtWidth.BackColor = System.Drawing.SystemColors.Window
        Me.EdtWidth.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.EdtWidth.ForeColor = System.Drawing.SystemColors.WindowText
        Me.EdtWidth.Location = New System.Drawing.Point(312, 120)
        Me.EdtWidth.MaxLength = 0
        Me.EdtWidth.Name = "EdtWidth"
        Me.EdtWidth.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EdtWidth.Size = New System.Drawing.Size(81, 20)
        Me.EdtWidth.TabIndex = 2
        Me.EdtWidth.Text = "Text1"
        '
        'CancelButton_Renamed
        '
        Me.CancelButton_Renamed.BackColor = System.Drawing.SystemColors.Control
        Me.CancelButton_Renamed.Cursor = System.Windows.Forms.Cursors.Default
        Me.CancelButton_Renamed.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CancelButton_Renamed.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CancelButton_Renamed.Location = New System.Drawing.Point(312, 40)
        Me.CancelButton_Renamed.Name = "CancelButton_Renamed"
        Me.CancelButton_Renamed.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CancelButton_Renamed.Size = New System.Drawing.Size(81, 25)
        Me.CancelButton_Renamed.TabIndex = 1
        Me.CancelButton_Renamed.Text = "Cancel"
        Me.CancelButton_Renamed.UseVisualStyleBackColor = False
        '
        'OKButton
        '
        Me.OKButton.BackColor = System.Drawing.SystemColors.Control
        Me.OKButton.Cursor = System.Windows.Forms.Cursors.Default
        Me.OKButton.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.OKButton.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OKButton.Location = New System.Drawing.Point(312, 8)
        Me.OKButton.Name = "OKButton"
        Me.OKButton.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OKButton.Size = New System.Drawing.Size(81, 25)
        Me.OKButton.TabIndex = 0
        Me.OKButton.Text = "OK"
        Me.OKButton.UseVisualStyleBackColor = False
        '
        'Image1
        '
        Me.Image1.BackColor = System.Drawing.SystemColors.HotTrack
        Me.Image1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image1.Location = New System.Drawing.Point(312, 160)
        Me.Image1.Name = "Image1"
        Me.Image1.Size = New System.Drawing.Size(81, 21)
        Me.Image1.TabIndex = 5
        Me.Image1.TabStop = False
        '
        'ShpColor
        '
        Me.ShpColor.BackColor = System.Drawing.Color.Red
        Me.ShpColor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ShpColor.Location = New System.Drawing.Point(312, 160)
        Me.ShpColor.Name = "ShpColor"
        Me.ShpColor.Size = New System.Drawing.Size(81, 21)
        Me.ShpColor.TabIndex = 6
        '
        'PenDialog
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(402, 213)
        Me.Controls.Add(Me.CmbStyle)
        Me.Controls.Add(Me.PenView)
        Me.Controls.Add(Me.EdtWidth)
        Me.Controls.Add(Me.CancelButton_Renamed)
        Me.Controls.Add(Me.OKButton)
        Me.Controls.Add(Me.Image1)
        Me.Controls.Add(Me.ShpColor)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Location = New System.Drawing.Point(184, 250)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "PenDialog"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Pen Table"
        CType(Me.Image1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region 
End Class
