<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form15
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ckbxSchedule = New System.Windows.Forms.CheckBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.DateTimePickerOpen = New System.Windows.Forms.DateTimePicker()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.DateTimePickerClose = New System.Windows.Forms.DateTimePicker()
        Me.ckbxDuskDawn = New System.Windows.Forms.CheckBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lblDusk = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lblDawn = New System.Windows.Forms.Label()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.btnCoordinates = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'ckbxSchedule
        '
        Me.ckbxSchedule.AutoSize = True
        Me.ckbxSchedule.Checked = My.MySettings.Default.Scheduled
        Me.ckbxSchedule.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "Scheduled", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.ckbxSchedule.Text = "Open and close the roof at set times"
        Me.ckbxSchedule.UseVisualStyleBackColor = True
        Me.ckbxSchedule.Location = New System.Drawing.Point(12, 12)
        Me.ckbxSchedule.Name = "ckbxSchedule"
        Me.ckbxSchedule.Size = New System.Drawing.Size(260, 17)
        Me.ckbxSchedule.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Text = "Open at:"
        Me.Label1.Location = New System.Drawing.Point(30, 41)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(60, 13)
        Me.Label1.TabIndex = 1
        '
        'DateTimePickerOpen
        '
        Me.DateTimePickerOpen.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.DateTimePickerOpen.ShowUpDown = True
        Me.DateTimePickerOpen.Location = New System.Drawing.Point(110, 37)
        Me.DateTimePickerOpen.Name = "DateTimePickerOpen"
        Me.DateTimePickerOpen.Size = New System.Drawing.Size(100, 20)
        Me.DateTimePickerOpen.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Text = "Close at:"
        Me.Label2.Location = New System.Drawing.Point(30, 67)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(60, 13)
        Me.Label2.TabIndex = 3
        '
        'DateTimePickerClose
        '
        Me.DateTimePickerClose.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.DateTimePickerClose.ShowUpDown = True
        Me.DateTimePickerClose.Location = New System.Drawing.Point(110, 63)
        Me.DateTimePickerClose.Name = "DateTimePickerClose"
        Me.DateTimePickerClose.Size = New System.Drawing.Size(100, 20)
        Me.DateTimePickerClose.TabIndex = 4
        '
        'ckbxDuskDawn
        '
        Me.ckbxDuskDawn.AutoSize = True
        Me.ckbxDuskDawn.Checked = My.MySettings.Default.DuskDawn
        Me.ckbxDuskDawn.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "DuskDawn", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.ckbxDuskDawn.Text = "Open at dusk and close at dawn"
        Me.ckbxDuskDawn.UseVisualStyleBackColor = True
        Me.ckbxDuskDawn.Location = New System.Drawing.Point(12, 100)
        Me.ckbxDuskDawn.Name = "ckbxDuskDawn"
        Me.ckbxDuskDawn.Size = New System.Drawing.Size(260, 17)
        Me.ckbxDuskDawn.TabIndex = 5
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Text = "Adjusted sunset:"
        Me.Label3.Location = New System.Drawing.Point(30, 129)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(100, 13)
        Me.Label3.TabIndex = 6
        '
        'lblDusk
        '
        Me.lblDusk.Text = "N/A"
        Me.lblDusk.Location = New System.Drawing.Point(140, 129)
        Me.lblDusk.Name = "lblDusk"
        Me.lblDusk.Size = New System.Drawing.Size(80, 13)
        Me.lblDusk.TabIndex = 7
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Text = "Adjusted sunrise:"
        Me.Label4.Location = New System.Drawing.Point(30, 153)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(100, 13)
        Me.Label4.TabIndex = 8
        '
        'lblDawn
        '
        Me.lblDawn.Text = "N/A"
        Me.lblDawn.Location = New System.Drawing.Point(140, 153)
        Me.lblDawn.Name = "lblDawn"
        Me.lblDawn.Size = New System.Drawing.Size(80, 13)
        Me.lblDawn.TabIndex = 9
        '
        'btnOK
        '
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        Me.btnOK.Location = New System.Drawing.Point(197, 185)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 10
        '
        'btnCoordinates
        '
        Me.btnCoordinates.Text = "Coordinates..."
        Me.btnCoordinates.UseVisualStyleBackColor = True
        Me.btnCoordinates.Location = New System.Drawing.Point(12, 185)
        Me.btnCoordinates.Name = "btnCoordinates"
        Me.btnCoordinates.Size = New System.Drawing.Size(100, 23)
        Me.btnCoordinates.TabIndex = 11
        '
        'Form15
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(284, 220)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnCoordinates)
        Me.Controls.Add(Me.lblDawn)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.lblDusk)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.ckbxDuskDawn)
        Me.Controls.Add(Me.DateTimePickerClose)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.DateTimePickerOpen)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ckbxSchedule)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form15"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Roof Schedule"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ckbxSchedule As System.Windows.Forms.CheckBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents DateTimePickerOpen As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents DateTimePickerClose As System.Windows.Forms.DateTimePicker
    Friend WithEvents ckbxDuskDawn As System.Windows.Forms.CheckBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lblDusk As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lblDawn As System.Windows.Forms.Label
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCoordinates As System.Windows.Forms.Button
End Class
