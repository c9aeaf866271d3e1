<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormVacDistCalc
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormVacDistCalc))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClearToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EXITToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LabelTitle = New System.Windows.Forms.Label()
        Me.LabelSpeed = New System.Windows.Forms.Label()
        Me.LabelDays = New System.Windows.Forms.Label()
        Me.TextBoxSpeed = New System.Windows.Forms.TextBox()
        Me.TextBoxDays = New System.Windows.Forms.TextBox()
        Me.ButtonEnterDailyTravel = New System.Windows.Forms.Button()
        Me.TextBoxTotalMiles = New System.Windows.Forms.TextBox()
        Me.LabelTotalMiles = New System.Windows.Forms.Label()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(941, 24)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ClearToolStripMenuItem, Me.EXITToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.FileToolStripMenuItem.Text = "File"
        '
        'ClearToolStripMenuItem
        '
        Me.ClearToolStripMenuItem.Name = "ClearToolStripMenuItem"
        Me.ClearToolStripMenuItem.Size = New System.Drawing.Size(101, 22)
        Me.ClearToolStripMenuItem.Text = "Clear"
        '
        'EXITToolStripMenuItem
        '
        Me.EXITToolStripMenuItem.Name = "EXITToolStripMenuItem"
        Me.EXITToolStripMenuItem.Size = New System.Drawing.Size(101, 22)
        Me.EXITToolStripMenuItem.Text = "EXIT"
        '
        'LabelTitle
        '
        Me.LabelTitle.BackColor = System.Drawing.Color.SkyBlue
        Me.LabelTitle.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelTitle.Font = New System.Drawing.Font("Century Schoolbook", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelTitle.Location = New System.Drawing.Point(43, 46)
        Me.LabelTitle.Name = "LabelTitle"
        Me.LabelTitle.Size = New System.Drawing.Size(353, 38)
        Me.LabelTitle.TabIndex = 99
        Me.LabelTitle.Text = "Vacation Distance Calculator"
        Me.LabelTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelSpeed
        '
        Me.LabelSpeed.BackColor = System.Drawing.Color.SkyBlue
        Me.LabelSpeed.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelSpeed.Font = New System.Drawing.Font("Century Schoolbook", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSpeed.Location = New System.Drawing.Point(43, 106)
        Me.LabelSpeed.Name = "LabelSpeed"
        Me.LabelSpeed.Size = New System.Drawing.Size(171, 42)
        Me.LabelSpeed.TabIndex = 99
        Me.LabelSpeed.Text = "Speed Limit"
        Me.LabelSpeed.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelDays
        '
        Me.LabelDays.BackColor = System.Drawing.Color.SkyBlue
        Me.LabelDays.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelDays.Font = New System.Drawing.Font("Century Schoolbook", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelDays.Location = New System.Drawing.Point(43, 170)
        Me.LabelDays.Name = "LabelDays"
        Me.LabelDays.Size = New System.Drawing.Size(171, 42)
        Me.LabelDays.TabIndex = 99
        Me.LabelDays.Text = "Days of Travel"
        Me.LabelDays.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBoxSpeed
        '
        Me.TextBoxSpeed.BackColor = System.Drawing.Color.SkyBlue
        Me.TextBoxSpeed.Font = New System.Drawing.Font("Century Schoolbook", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxSpeed.Location = New System.Drawing.Point(296, 111)
        Me.TextBoxSpeed.MinimumSize = New System.Drawing.Size(100, 30)
        Me.TextBoxSpeed.Name = "TextBoxSpeed"
        Me.TextBoxSpeed.Size = New System.Drawing.Size(100, 30)
        Me.TextBoxSpeed.TabIndex = 1
        Me.TextBoxSpeed.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxDays
        '
        Me.TextBoxDays.BackColor = System.Drawing.Color.SkyBlue
        Me.TextBoxDays.Font = New System.Drawing.Font("Century Schoolbook", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxDays.Location = New System.Drawing.Point(296, 180)
        Me.TextBoxDays.MinimumSize = New System.Drawing.Size(100, 30)
        Me.TextBoxDays.Name = "TextBoxDays"
        Me.TextBoxDays.Size = New System.Drawing.Size(100, 30)
        Me.TextBoxDays.TabIndex = 2
        Me.TextBoxDays.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ButtonEnterDailyTravel
        '
        Me.ButtonEnterDailyTravel.BackColor = System.Drawing.Color.Goldenrod
        Me.ButtonEnterDailyTravel.Font = New System.Drawing.Font("Century Schoolbook", 14.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonEnterDailyTravel.Location = New System.Drawing.Point(43, 240)
        Me.ButtonEnterDailyTravel.Name = "ButtonEnterDailyTravel"
        Me.ButtonEnterDailyTravel.Size = New System.Drawing.Size(353, 42)
        Me.ButtonEnterDailyTravel.TabIndex = 100
        Me.ButtonEnterDailyTravel.Text = "Enter daily travel hours"
        Me.ButtonEnterDailyTravel.UseVisualStyleBackColor = False
        '
        'TextBoxTotalMiles
        '
        Me.TextBoxTotalMiles.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.TextBoxTotalMiles.Font = New System.Drawing.Font("Century Schoolbook", 27.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxTotalMiles.Location = New System.Drawing.Point(552, 377)
        Me.TextBoxTotalMiles.MinimumSize = New System.Drawing.Size(300, 72)
        Me.TextBoxTotalMiles.Name = "TextBoxTotalMiles"
        Me.TextBoxTotalMiles.Size = New System.Drawing.Size(300, 72)
        Me.TextBoxTotalMiles.TabIndex = 101
        Me.TextBoxTotalMiles.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelTotalMiles
        '
        Me.LabelTotalMiles.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.LabelTotalMiles.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelTotalMiles.Font = New System.Drawing.Font("Century Schoolbook", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelTotalMiles.Location = New System.Drawing.Point(43, 377)
        Me.LabelTotalMiles.Name = "LabelTotalMiles"
        Me.LabelTotalMiles.Size = New System.Drawing.Size(353, 72)
        Me.LabelTotalMiles.TabIndex = 102
        Me.LabelTotalMiles.Text = "Total Miles"
        Me.LabelTotalMiles.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FormVacDistCalc
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.YellowGreen
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.ClientSize = New System.Drawing.Size(941, 531)
        Me.Controls.Add(Me.LabelTotalMiles)
        Me.Controls.Add(Me.TextBoxTotalMiles)
        Me.Controls.Add(Me.ButtonEnterDailyTravel)
        Me.Controls.Add(Me.TextBoxDays)
        Me.Controls.Add(Me.TextBoxSpeed)
        Me.Controls.Add(Me.LabelDays)
        Me.Controls.Add(Me.LabelSpeed)
        Me.Controls.Add(Me.LabelTitle)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "FormVacDistCalc"
        Me.Text = "Vaction Distance Calculator"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClearToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EXITToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LabelTitle As System.Windows.Forms.Label
    Friend WithEvents LabelSpeed As System.Windows.Forms.Label
    Friend WithEvents LabelDays As System.Windows.Forms.Label
    Friend WithEvents TextBoxSpeed As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxDays As System.Windows.Forms.TextBox
    Friend WithEvents ButtonEnterDailyTravel As System.Windows.Forms.Button
    Friend WithEvents TextBoxTotalMiles As System.Windows.Forms.TextBox
    Friend WithEvents LabelTotalMiles As System.Windows.Forms.Label

End Class
