<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class About
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(About))
        Me.Copyright = New System.Windows.Forms.Label
        Me.ProductID = New System.Windows.Forms.Label
        Me.Version = New System.Windows.Forms.Label
        Me.lblName = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.DaysPanel = New System.Windows.Forms.Panel
        Me.lblDays = New System.Windows.Forms.Label
        Me.btnAddDays = New System.Windows.Forms.Button
        Me.btnRefresh = New System.Windows.Forms.Button
        Me.btnClose = New System.Windows.Forms.Button
        Me.Panel1.SuspendLayout()
        Me.DaysPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'Copyright
        '
        Me.Copyright.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Copyright.BackColor = System.Drawing.Color.Transparent
        Me.Copyright.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Copyright.ForeColor = System.Drawing.Color.DarkSlateBlue
        Me.Copyright.Location = New System.Drawing.Point(47, 179)
        Me.Copyright.Name = "Copyright"
        Me.Copyright.Size = New System.Drawing.Size(269, 18)
        Me.Copyright.TabIndex = 5
        Me.Copyright.Text = "Copyright Belvirio Software All Rights Reserved"
        Me.Copyright.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ProductID
        '
        Me.ProductID.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ProductID.BackColor = System.Drawing.Color.Transparent
        Me.ProductID.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ProductID.ForeColor = System.Drawing.Color.SeaShell
        Me.ProductID.Location = New System.Drawing.Point(26, 7)
        Me.ProductID.Name = "ProductID"
        Me.ProductID.Size = New System.Drawing.Size(269, 22)
        Me.ProductID.TabIndex = 7
        Me.ProductID.Text = "systemfibonacci 2.0"
        Me.ProductID.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Version
        '
        Me.Version.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Version.BackColor = System.Drawing.Color.Transparent
        Me.Version.Font = New System.Drawing.Font("Lucida Sans Typewriter", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Version.ForeColor = System.Drawing.Color.Honeydew
        Me.Version.Location = New System.Drawing.Point(30, 165)
        Me.Version.Name = "Version"
        Me.Version.Size = New System.Drawing.Size(262, 18)
        Me.Version.TabIndex = 8
        Me.Version.Text = "2.0"
        Me.Version.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblName
        '
        Me.lblName.BackColor = System.Drawing.Color.Transparent
        Me.lblName.Font = New System.Drawing.Font("Century Gothic", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblName.ForeColor = System.Drawing.Color.White
        Me.lblName.Location = New System.Drawing.Point(27, 31)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(269, 78)
        Me.lblName.TabIndex = 9
        Me.lblName.Text = "Fibonacci Market Timer"
        Me.lblName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.DaysPanel)
        Me.Panel1.Controls.Add(Me.btnAddDays)
        Me.Panel1.Controls.Add(Me.btnRefresh)
        Me.Panel1.Controls.Add(Me.btnClose)
        Me.Panel1.Location = New System.Drawing.Point(4, 122)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(312, 38)
        Me.Panel1.TabIndex = 10
        '
        'DaysPanel
        '
        Me.DaysPanel.BackColor = System.Drawing.Color.Transparent
        Me.DaysPanel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.DaysPanel.Controls.Add(Me.lblDays)
        Me.DaysPanel.Location = New System.Drawing.Point(2, 7)
        Me.DaysPanel.Name = "DaysPanel"
        Me.DaysPanel.Size = New System.Drawing.Size(106, 22)
        Me.DaysPanel.TabIndex = 4
        '
        'lblDays
        '
        Me.lblDays.BackColor = System.Drawing.Color.Lime
        Me.lblDays.Font = New System.Drawing.Font("Lucida Sans Typewriter", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDays.ForeColor = System.Drawing.Color.Navy
        Me.lblDays.Location = New System.Drawing.Point(1, 0)
        Me.lblDays.Name = "lblDays"
        Me.lblDays.Size = New System.Drawing.Size(19, 17)
        Me.lblDays.TabIndex = 3
        Me.lblDays.Text = "0"
        Me.lblDays.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnAddDays
        '
        Me.btnAddDays.Location = New System.Drawing.Point(109, 7)
        Me.btnAddDays.Name = "btnAddDays"
        Me.btnAddDays.Size = New System.Drawing.Size(67, 23)
        Me.btnAddDays.TabIndex = 2
        Me.btnAddDays.Text = "Recharge"
        Me.btnAddDays.UseVisualStyleBackColor = True
        '
        'btnRefresh
        '
        Me.btnRefresh.Location = New System.Drawing.Point(174, 7)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(67, 23)
        Me.btnRefresh.TabIndex = 1
        Me.btnRefresh.Text = "Refresh"
        Me.btnRefresh.UseVisualStyleBackColor = True
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(239, 7)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(67, 23)
        Me.btnClose.TabIndex = 0
        Me.btnClose.Text = "Close"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'About
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DodgerBlue
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ClientSize = New System.Drawing.Size(323, 199)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.lblName)
        Me.Controls.Add(Me.Version)
        Me.Controls.Add(Me.ProductID)
        Me.Controls.Add(Me.Copyright)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "About"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Panel1.ResumeLayout(False)
        Me.DaysPanel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Copyright As System.Windows.Forms.Label
    Friend WithEvents ProductID As System.Windows.Forms.Label
    Friend WithEvents Version As System.Windows.Forms.Label
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lblDays As System.Windows.Forms.Label
    Friend WithEvents btnAddDays As System.Windows.Forms.Button
    Friend WithEvents btnRefresh As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents DaysPanel As System.Windows.Forms.Panel

End Class
