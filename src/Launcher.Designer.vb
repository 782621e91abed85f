<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Launcher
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Launcher))
        Me.QuitLink = New System.Windows.Forms.LinkLabel()
        Me.SPLink = New System.Windows.Forms.LinkLabel()
        Me.MPLink = New System.Windows.Forms.LinkLabel()
        Me.Doclink = New System.Windows.Forms.LinkLabel()
        Me.controls_panel = New System.Windows.Forms.Panel()
        Me.no_JK_panel = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.no_mod_panel = New System.Windows.Forms.Panel()
        Me.downlink2 = New System.Windows.Forms.LinkLabel()
        Me.downlink1 = New System.Windows.Forms.LinkLabel()
        Me.no_mod_message = New System.Windows.Forms.Label()
        Me.controls_panel.SuspendLayout()
        Me.no_JK_panel.SuspendLayout()
        Me.no_mod_panel.SuspendLayout()
        Me.SuspendLayout()
        '
        'QuitLink
        '
        Me.QuitLink.AutoSize = True
        Me.QuitLink.BackColor = System.Drawing.Color.Transparent
        Me.QuitLink.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.QuitLink.LinkColor = System.Drawing.Color.White
        Me.QuitLink.Location = New System.Drawing.Point(233, 225)
        Me.QuitLink.Name = "QuitLink"
        Me.QuitLink.Size = New System.Drawing.Size(51, 25)
        Me.QuitLink.TabIndex = 0
        Me.QuitLink.TabStop = True
        Me.QuitLink.Text = "Quit"
        '
        'SPLink
        '
        Me.SPLink.AutoSize = True
        Me.SPLink.BackColor = System.Drawing.Color.Transparent
        Me.SPLink.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SPLink.LinkColor = System.Drawing.Color.White
        Me.SPLink.Location = New System.Drawing.Point(111, 32)
        Me.SPLink.Name = "SPLink"
        Me.SPLink.Size = New System.Drawing.Size(301, 25)
        Me.SPLink.TabIndex = 1
        Me.SPLink.TabStop = True
        Me.SPLink.Text = "Play TODOA TC Single Player"
        '
        'MPLink
        '
        Me.MPLink.AutoSize = True
        Me.MPLink.BackColor = System.Drawing.Color.Transparent
        Me.MPLink.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MPLink.LinkColor = System.Drawing.Color.White
        Me.MPLink.Location = New System.Drawing.Point(120, 101)
        Me.MPLink.Name = "MPLink"
        Me.MPLink.Size = New System.Drawing.Size(279, 25)
        Me.MPLink.TabIndex = 2
        Me.MPLink.TabStop = True
        Me.MPLink.Text = "Play TODOA TC Multiplayer"
        '
        'Doclink
        '
        Me.Doclink.AutoSize = True
        Me.Doclink.BackColor = System.Drawing.Color.Transparent
        Me.Doclink.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Doclink.LinkColor = System.Drawing.Color.White
        Me.Doclink.Location = New System.Drawing.Point(156, 166)
        Me.Doclink.Name = "Doclink"
        Me.Doclink.Size = New System.Drawing.Size(208, 25)
        Me.Doclink.TabIndex = 3
        Me.Doclink.TabStop = True
        Me.Doclink.Text = "View Documentation"
        '
        'controls_panel
        '
        Me.controls_panel.BackColor = System.Drawing.Color.Transparent
        Me.controls_panel.Controls.Add(Me.Doclink)
        Me.controls_panel.Controls.Add(Me.MPLink)
        Me.controls_panel.Controls.Add(Me.SPLink)
        Me.controls_panel.Controls.Add(Me.QuitLink)
        Me.controls_panel.Controls.Add(Me.no_JK_panel)
        Me.controls_panel.Location = New System.Drawing.Point(139, 124)
        Me.controls_panel.Name = "controls_panel"
        Me.controls_panel.Size = New System.Drawing.Size(533, 270)
        Me.controls_panel.TabIndex = 4
        '
        'no_JK_panel
        '
        Me.no_JK_panel.BackColor = System.Drawing.Color.Maroon
        Me.no_JK_panel.Controls.Add(Me.Label2)
        Me.no_JK_panel.Controls.Add(Me.Label1)
        Me.no_JK_panel.Location = New System.Drawing.Point(35, 3)
        Me.no_JK_panel.Name = "no_JK_panel"
        Me.no_JK_panel.Size = New System.Drawing.Size(470, 219)
        Me.no_JK_panel.TabIndex = 5
        Me.no_JK_panel.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(76, 138)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(319, 25)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "Install JK first and then try again"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(19, 67)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(422, 31)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "JK does not appear to be installed"
        '
        'no_mod_panel
        '
        Me.no_mod_panel.BackColor = System.Drawing.Color.Maroon
        Me.no_mod_panel.Controls.Add(Me.downlink2)
        Me.no_mod_panel.Controls.Add(Me.downlink1)
        Me.no_mod_panel.Controls.Add(Me.no_mod_message)
        Me.no_mod_panel.Location = New System.Drawing.Point(244, 102)
        Me.no_mod_panel.Name = "no_mod_panel"
        Me.no_mod_panel.Size = New System.Drawing.Size(316, 213)
        Me.no_mod_panel.TabIndex = 5
        Me.no_mod_panel.Visible = False
        '
        'downlink2
        '
        Me.downlink2.AutoSize = True
        Me.downlink2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.downlink2.LinkColor = System.Drawing.Color.White
        Me.downlink2.Location = New System.Drawing.Point(63, 135)
        Me.downlink2.Name = "downlink2"
        Me.downlink2.Size = New System.Drawing.Size(169, 18)
        Me.downlink2.TabIndex = 2
        Me.downlink2.TabStop = True
        Me.downlink2.Text = "http://www.massassi.net"
        '
        'downlink1
        '
        Me.downlink1.AutoSize = True
        Me.downlink1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.downlink1.LinkColor = System.Drawing.Color.White
        Me.downlink1.Location = New System.Drawing.Point(25, 101)
        Me.downlink1.Name = "downlink1"
        Me.downlink1.Size = New System.Drawing.Size(245, 18)
        Me.downlink1.TabIndex = 1
        Me.downlink1.TabStop = True
        Me.downlink1.Text = "http://www.moddb.com/mods/todoa"
        '
        'no_mod_message
        '
        Me.no_mod_message.AutoSize = True
        Me.no_mod_message.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.no_mod_message.ForeColor = System.Drawing.Color.White
        Me.no_mod_message.Location = New System.Drawing.Point(14, 15)
        Me.no_mod_message.Name = "no_mod_message"
        Me.no_mod_message.Size = New System.Drawing.Size(38, 20)
        Me.no_mod_message.TabIndex = 0
        Me.no_mod_message.Text = "Boo"
        Me.no_mod_message.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Launcher
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(802, 540)
        Me.ControlBox = False
        Me.Controls.Add(Me.no_mod_panel)
        Me.Controls.Add(Me.controls_panel)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximumSize = New System.Drawing.Size(818, 578)
        Me.MinimumSize = New System.Drawing.Size(818, 578)
        Me.Name = "Launcher"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "TODOA TC"
        Me.controls_panel.ResumeLayout(False)
        Me.controls_panel.PerformLayout()
        Me.no_JK_panel.ResumeLayout(False)
        Me.no_JK_panel.PerformLayout()
        Me.no_mod_panel.ResumeLayout(False)
        Me.no_mod_panel.PerformLayout()
        Me.ResumeLayout(False)

End Sub
    Friend WithEvents QuitLink As System.Windows.Forms.LinkLabel
    Friend WithEvents SPLink As System.Windows.Forms.LinkLabel
    Friend WithEvents MPLink As System.Windows.Forms.LinkLabel
    Friend WithEvents Doclink As System.Windows.Forms.LinkLabel
    Friend WithEvents controls_panel As System.Windows.Forms.Panel
    Friend WithEvents no_JK_panel As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents no_mod_panel As System.Windows.Forms.Panel
    Friend WithEvents downlink2 As System.Windows.Forms.LinkLabel
    Friend WithEvents downlink1 As System.Windows.Forms.LinkLabel
    Friend WithEvents no_mod_message As System.Windows.Forms.Label
End Class
