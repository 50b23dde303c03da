<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmSettings
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSettings))
        Me.btnOK = New System.Windows.Forms.Button()
        Me.numID_NODE = New System.Windows.Forms.NumericUpDown()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtAPI_KEY = New System.Windows.Forms.TextBox()
        Me.txtAPI_AUTH = New System.Windows.Forms.TextBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.cboMode = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cboHDD = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cboNIC = New System.Windows.Forms.ComboBox()
        Me.txtAPI_Hostname = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtJSON_API = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.cboAPIProtocol = New System.Windows.Forms.ComboBox()
        CType(Me.numID_NODE, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnOK
        '
        Me.btnOK.FlatAppearance.MouseDownBackColor = System.Drawing.Color.SlateGray
        Me.btnOK.FlatAppearance.MouseOverBackColor = System.Drawing.Color.SteelBlue
        Me.btnOK.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnOK.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOK.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnOK.Location = New System.Drawing.Point(63, 763)
        Me.btnOK.Margin = New System.Windows.Forms.Padding(8)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(677, 71)
        Me.btnOK.TabIndex = 26
        Me.btnOK.Text = "Save and Restart"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'numID_NODE
        '
        Me.numID_NODE.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.numID_NODE.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.numID_NODE.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numID_NODE.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.numID_NODE.Location = New System.Drawing.Point(470, 439)
        Me.numID_NODE.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.numID_NODE.Maximum = New Decimal(New Integer() {666666666, 0, 0, 0})
        Me.numID_NODE.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numID_NODE.Name = "numID_NODE"
        Me.numID_NODE.Size = New System.Drawing.Size(270, 32)
        Me.numID_NODE.TabIndex = 6
        Me.numID_NODE.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(59, 445)
        Me.Label1.Margin = New System.Windows.Forms.Padding(50)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(150, 20)
        Me.Label1.TabIndex = 28
        Me.Label1.Text = "NODE IDENTIFIER"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(59, 513)
        Me.Label2.Margin = New System.Windows.Forms.Padding(50)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(71, 20)
        Me.Label2.TabIndex = 29
        Me.Label2.Text = "API KEY"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(59, 583)
        Me.Label3.Margin = New System.Windows.Forms.Padding(50)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(119, 20)
        Me.Label3.TabIndex = 30
        Me.Label3.Text = "API AUTH KEY"
        '
        'txtAPI_KEY
        '
        Me.txtAPI_KEY.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.txtAPI_KEY.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtAPI_KEY.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAPI_KEY.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtAPI_KEY.Location = New System.Drawing.Point(270, 507)
        Me.txtAPI_KEY.Name = "txtAPI_KEY"
        Me.txtAPI_KEY.Size = New System.Drawing.Size(470, 32)
        Me.txtAPI_KEY.TabIndex = 7
        '
        'txtAPI_AUTH
        '
        Me.txtAPI_AUTH.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.txtAPI_AUTH.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtAPI_AUTH.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAPI_AUTH.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtAPI_AUTH.Location = New System.Drawing.Point(270, 577)
        Me.txtAPI_AUTH.Name = "txtAPI_AUTH"
        Me.txtAPI_AUTH.Size = New System.Drawing.Size(470, 32)
        Me.txtAPI_AUTH.TabIndex = 8
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.DarkCyan
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Location = New System.Drawing.Point(1, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(807, 100)
        Me.Panel1.TabIndex = 33
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 27.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(21, 27)
        Me.Label6.Margin = New System.Windows.Forms.Padding(50)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(153, 42)
        Me.Label6.TabIndex = 40
        Me.Label6.Text = "Settings"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label9.Location = New System.Drawing.Point(59, 169)
        Me.Label9.Margin = New System.Windows.Forms.Padding(50)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(57, 20)
        Me.Label9.TabIndex = 41
        Me.Label9.Text = "MODE"
        '
        'cboMode
        '
        Me.cboMode.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.cboMode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMode.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboMode.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboMode.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cboMode.FormattingEnabled = True
        Me.cboMode.Items.AddRange(New Object() {"EDGE | ELITE", "GUARDIAN", "VALIDATOR", "GUARD+EDGE"})
        Me.cboMode.Location = New System.Drawing.Point(470, 162)
        Me.cboMode.Name = "cboMode"
        Me.cboMode.Size = New System.Drawing.Size(270, 33)
        Me.cboMode.TabIndex = 1
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(59, 227)
        Me.Label5.Margin = New System.Windows.Forms.Padding(50)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(146, 20)
        Me.Label5.TabIndex = 39
        Me.Label5.Text = "MONITORED HDD"
        '
        'cboHDD
        '
        Me.cboHDD.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.cboHDD.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboHDD.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboHDD.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboHDD.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cboHDD.FormattingEnabled = True
        Me.cboHDD.Location = New System.Drawing.Point(470, 220)
        Me.cboHDD.Name = "cboHDD"
        Me.cboHDD.Size = New System.Drawing.Size(270, 33)
        Me.cboHDD.TabIndex = 2
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(59, 289)
        Me.Label4.Margin = New System.Windows.Forms.Padding(50)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(169, 20)
        Me.Label4.TabIndex = 37
        Me.Label4.Text = "NETWORK ADAPTER"
        '
        'cboNIC
        '
        Me.cboNIC.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.cboNIC.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboNIC.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboNIC.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboNIC.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cboNIC.FormattingEnabled = True
        Me.cboNIC.Location = New System.Drawing.Point(270, 282)
        Me.cboNIC.Name = "cboNIC"
        Me.cboNIC.Size = New System.Drawing.Size(470, 32)
        Me.cboNIC.TabIndex = 3
        '
        'txtAPI_Hostname
        '
        Me.txtAPI_Hostname.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.txtAPI_Hostname.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtAPI_Hostname.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAPI_Hostname.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtAPI_Hostname.Location = New System.Drawing.Point(372, 372)
        Me.txtAPI_Hostname.Name = "txtAPI_Hostname"
        Me.txtAPI_Hostname.Size = New System.Drawing.Size(368, 32)
        Me.txtAPI_Hostname.TabIndex = 5
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(59, 378)
        Me.Label7.Margin = New System.Windows.Forms.Padding(50)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(129, 20)
        Me.Label7.TabIndex = 42
        Me.Label7.Text = "API HOSTNAME"
        '
        'txtJSON_API
        '
        Me.txtJSON_API.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.txtJSON_API.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtJSON_API.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtJSON_API.ForeColor = System.Drawing.Color.Gray
        Me.txtJSON_API.Location = New System.Drawing.Point(270, 671)
        Me.txtJSON_API.Name = "txtJSON_API"
        Me.txtJSON_API.ReadOnly = True
        Me.txtJSON_API.Size = New System.Drawing.Size(470, 32)
        Me.txtJSON_API.TabIndex = 9
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.ForeColor = System.Drawing.Color.Gray
        Me.Label8.Location = New System.Drawing.Point(59, 677)
        Me.Label8.Margin = New System.Windows.Forms.Padding(50)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(137, 20)
        Me.Label8.TabIndex = 44
        Me.Label8.Text = "LOCAL JSON API"
        '
        'cboAPIProtocol
        '
        Me.cboAPIProtocol.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.cboAPIProtocol.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboAPIProtocol.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboAPIProtocol.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cboAPIProtocol.FormattingEnabled = True
        Me.cboAPIProtocol.Items.AddRange(New Object() {"http", "https"})
        Me.cboAPIProtocol.Location = New System.Drawing.Point(270, 372)
        Me.cboAPIProtocol.Name = "cboAPIProtocol"
        Me.cboAPIProtocol.Size = New System.Drawing.Size(87, 33)
        Me.cboAPIProtocol.TabIndex = 4
        Me.cboAPIProtocol.Text = "http"
        '
        'frmSettings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(805, 886)
        Me.Controls.Add(Me.cboAPIProtocol)
        Me.Controls.Add(Me.txtJSON_API)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.txtAPI_Hostname)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.cboMode)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.cboHDD)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.cboNIC)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.txtAPI_AUTH)
        Me.Controls.Add(Me.txtAPI_KEY)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.numID_NODE)
        Me.Controls.Add(Me.btnOK)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSettings"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "MIMEDOR :: Settings"
        Me.TopMost = True
        CType(Me.numID_NODE, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents btnOK As Button
    Friend WithEvents numID_NODE As NumericUpDown
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents txtAPI_KEY As TextBox
    Friend WithEvents txtAPI_AUTH As TextBox
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Label9 As Label
    Friend WithEvents cboMode As ComboBox
    Friend WithEvents Label5 As Label
    Friend WithEvents cboHDD As ComboBox
    Friend WithEvents Label4 As Label
    Friend WithEvents cboNIC As ComboBox
    Friend WithEvents Label6 As Label
    Friend WithEvents txtAPI_Hostname As TextBox
    Friend WithEvents Label7 As Label
    Friend WithEvents txtJSON_API As TextBox
    Friend WithEvents Label8 As Label
    Friend WithEvents cboAPIProtocol As ComboBox
End Class
