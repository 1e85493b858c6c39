<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Friend Class LayersDialog
#Region "Windows Form Designer generated code "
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
	Private components As System.ComponentModel.IContainer
    Public ToolTip1 As System.Windows.Forms.ToolTip
	Public WithEvents btnToggle As System.Windows.Forms.Button
	Public WithEvents btnAllOn As System.Windows.Forms.Button
	Public WithEvents btnAllOff As System.Windows.Forms.Button
    Public WithEvents _LayerView_ColumnHeader_1 As System.Windows.Forms.ColumnHeader
    Public WithEvents _LayerView_ColumnHeader_2 As System.Windows.Forms.ColumnHeader
    Public WithEvents _LayerView_ColumnHeader_3 As System.Windows.Forms.ColumnHeader
    Public WithEvents _LayerView_ColumnHeader_4 As System.Windows.Forms.ColumnHeader
	Public WithEvents LayerView As System.Windows.Forms.ListView
	Public WithEvents CancelButton_Renamed As System.Windows.Forms.Button
	Public WithEvents OKButton As System.Windows.Forms.Button
    '
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    '
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
        Me.btnToggle = New System.Windows.Forms.Button
        Me.btnAllOn = New System.Windows.Forms.Button
        Me.btnAllOff = New System.Windows.Forms.Button
        Me.LayerView = New System.Windows.Forms.ListView
        Me._LayerView_ColumnHeader_1 = New System.Windows.Forms.ColumnHeader
        Me._LayerView_ColumnHeader_2 = New System.Windows.Forms.ColumnHeader
        Me._LayerView_ColumnHeader_3 = New System.Windows.Forms.ColumnHeader
        Me._LayerView_ColumnHeader_4 = New System.Windows.Forms.ColumnHeader
        Me.CancelButton_Renamed = New System.Windows.Forms.Button
        Me.OKButton = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'btnToggle
        '
        Me.btnToggle.BackColor = System.Drawing.SystemColors.Control
        Me.btnToggle.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnToggle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnToggle.Location = New System.Drawing.Point(312, 160)
        Me.btnToggle.Name = "btnToggle"
        Me.btnToggle.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnToggle.Size = New System.Drawing.Size(81, 25)
        Me.btnToggle.TabIndex = 5
        Me.btnToggle.Text = "Toggle"
        Me.btnToggle.UseVisualStyleBackColor = False
        '
        'btnAllOn
        '
        Me.btnAllOn.BackColor = System.Drawing.SystemColors.Control
        Me.btnAllOn.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnAllOn.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnAllOn.Location = New System.Drawing.Point(312, 120)
        Me.btnAllOn.Name = "btnAllOn"
        Me.btnAllOn.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnAllOn.Size = New System.Drawing.Size(81, 25)
        Me.btnAllOn.TabIndex = 4
        Me.btnAllOn.Text = "All On"
        Me.btnAllOn.UseVisualStyleBackColor = False
        '
        'btnAllOff
        '
        Me.btnAllOff.BackColor = System.Drawing.SystemColors.Control
        Me.btnAllOff.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnAllOff.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnAllOff.Location = New System.Drawing.Point(312, 80)
        Me.btnAllOff.Name = "btnAllOff"
        Me.btnAllOff.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnAllOff.Size = New System.Drawing.Size(81, 25)
        Me.btnAllOff.TabIndex = 3
        Me.btnAllOff.Text = "All Off"
        Me.btnAllOff.UseVisualStyleBackColor = False
        '
        'LayerView
        '
        Me.LayerView.BackColor = System.Drawing.SystemColors.Window
        Me.LayerView.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me._LayerView_ColumnHeader_1, Me._LayerView_ColumnHeader_2, Me._LayerView_ColumnHeader_3, Me._LayerView_ColumnHeader_4})
        Me.LayerView.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LayerView.FullRowSelect = True
        Me.LayerView.GridLines = True
        Me.LayerView.HideSelection = False
        Me.LayerView.Location = New System.Drawing.Point(0, 0)
        Me.LayerView.Name = "LayerView"
        Me.LayerView.OwnerDraw = True
        Me.LayerView.Size = New System.Drawing.Size(297, 201)
        Me.LayerView.TabIndex = 2
        Me.LayerView.UseCompatibleStateImageBehavior = False
        Me.LayerView.View = System.Windows.Forms.View.Details
        '
        '_LayerView_ColumnHeader_1
        '
        Me._LayerView_ColumnHeader_1.Text = "Number"
        Me._LayerView_ColumnHeader_1.Width = 50
        '
        '_LayerView_ColumnHeader_2
        '
        Me._LayerView_ColumnHeader_2.Text = "Name"
        Me._LayerView_ColumnHeader_2.Width = 133
        '
        '_LayerView_ColumnHeader_3
        '
        Me._LayerView_ColumnHeader_3.Text = "Color"
        Me._LayerView_ColumnHeader_3.Width = 56
        '
        '_LayerView_ColumnHeader_4
        '
        Me._LayerView_ColumnHeader_4.Text = "State"
        Me._LayerView_ColumnHeader_4.Width = 53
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
        'LayersDialog
        '
        Me.AcceptButton = Me.OKButton
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.CancelButton = Me.CancelButton_Renamed
        Me.ClientSize = New System.Drawing.Size(405, 205)
        Me.Controls.Add(Me.btnToggle)
        Me.Controls.Add(Me.btnAllOn)
        Me.Controls.Add(Me.btnAllOff)
        Me.Controls.Add(Me.LayerView)
        Me.Controls.Add(Me.CancelButton_Renamed)
        Me.Controls.Add(Me.OKButton)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Location = New System.Drawing.Point(184, 250)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "LayersDialog"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Layers"
        Me.ResumeLayout(False)

    End Sub
#End Region 
End Class
