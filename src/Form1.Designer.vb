<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.PortASelect = New System.Windows.Forms.ComboBox()
        Me.PortBSelect = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ShipSelect = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.CrewQty = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.SailsNo = New System.Windows.Forms.ComboBox()
        Me.HammocksNo = New System.Windows.Forms.ComboBox()
        Me.CtSNo = New System.Windows.Forms.ComboBox()
        Me.FWNo = New System.Windows.Forms.ComboBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.JourneyTimeOut = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'PortASelect
        '
        Me.PortASelect.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.PortASelect.FormattingEnabled = True
        Me.PortASelect.Items.AddRange(New Object() {"Kanoni", "Baramas", "St.Martins", "Pania", "Regis", "Gorum", "New Land", "Hannes", "Vaasburg", "Seaglory", "Tortuga", "Tzogos", "Aiora", "Thorakas", "Gasp", "Neapolis", "Caspian", "Prote", "Chalkos", "Psaral", "Akrotiri"})
        Me.PortASelect.Location = New System.Drawing.Point(12, 27)
        Me.PortASelect.Name = "PortASelect"
        Me.PortASelect.Size = New System.Drawing.Size(121, 21)
        Me.PortASelect.TabIndex = 1
        '
        'PortBSelect
        '
        Me.PortBSelect.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.PortBSelect.FormattingEnabled = True
        Me.PortBSelect.Items.AddRange(New Object() {"Kanoni", "Baramas", "St.Martins", "Pania", "Regis", "Gorum", "New Land", "Hannes", "Vaasburg", "Seaglory", "Tortuga", "Tzogos", "Aiora", "Thorakas", "Gasp", "Neapolis", "Caspian", "Prote", "Chalkos", "Psaral", "Akrotiri"})
        Me.PortBSelect.Location = New System.Drawing.Point(151, 27)
        Me.PortBSelect.Name = "PortBSelect"
        Me.PortBSelect.Size = New System.Drawing.Size(121, 21)
        Me.PortBSelect.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(9, 11)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(69, 13)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Select Port A"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(148, 11)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(69, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Select Port B"
        '
        'ShipSelect
        '
        Me.ShipSelect.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ShipSelect.FormattingEnabled = True
        Me.ShipSelect.Items.AddRange(New Object() {"Howker", "Cutter", "Sloop", "Fluyt", "Sloop Of War", "Galleon", "Large Fluyt", "Merchantman", "Trade Galleon", "Brigantine", "Large Merchantman", "Brig", "Brig of War", "War Galleon", "Frigate", "Flag Galleon", "Large Frigate", "Ship of the Line", "Man of War"})
        Me.ShipSelect.Location = New System.Drawing.Point(12, 76)
        Me.ShipSelect.Name = "ShipSelect"
        Me.ShipSelect.Size = New System.Drawing.Size(121, 21)
        Me.ShipSelect.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(12, 60)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(88, 13)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Select Ship Type"
        '
        'CrewQty
        '
        Me.CrewQty.Location = New System.Drawing.Point(151, 77)
        Me.CrewQty.Name = "CrewQty"
        Me.CrewQty.Size = New System.Drawing.Size(76, 20)
        Me.CrewQty.TabIndex = 4
        Me.CrewQty.Text = "0"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(12, 150)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(93, 13)
        Me.Label5.TabIndex = 14
        Me.Label5.Text = "Favourable Winds"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(146, 150)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(84, 13)
        Me.Label6.TabIndex = 15
        Me.Label6.Text = "Control the Skys"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Location = New System.Drawing.Point(16, 116)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(29, 13)
        Me.Label7.TabIndex = 17
        Me.Label7.Text = "Sails"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.ForeColor = System.Drawing.Color.White
        Me.Label8.Location = New System.Drawing.Point(146, 116)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(60, 13)
        Me.Label8.TabIndex = 18
        Me.Label8.Text = "Hammocks"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(233, 75)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(39, 23)
        Me.Button2.TabIndex = 5
        Me.Button2.Text = "Max"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'SailsNo
        '
        Me.SailsNo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.SailsNo.FormattingEnabled = True
        Me.SailsNo.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10"})
        Me.SailsNo.Location = New System.Drawing.Point(67, 108)
        Me.SailsNo.Name = "SailsNo"
        Me.SailsNo.Size = New System.Drawing.Size(52, 21)
        Me.SailsNo.TabIndex = 6
        '
        'HammocksNo
        '
        Me.HammocksNo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.HammocksNo.FormattingEnabled = True
        Me.HammocksNo.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10"})
        Me.HammocksNo.Location = New System.Drawing.Point(220, 108)
        Me.HammocksNo.Name = "HammocksNo"
        Me.HammocksNo.Size = New System.Drawing.Size(52, 21)
        Me.HammocksNo.TabIndex = 7
        '
        'CtSNo
        '
        Me.CtSNo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CtSNo.Enabled = False
        Me.CtSNo.FormattingEnabled = True
        Me.CtSNo.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5"})
        Me.CtSNo.Location = New System.Drawing.Point(237, 142)
        Me.CtSNo.Name = "CtSNo"
        Me.CtSNo.Size = New System.Drawing.Size(35, 21)
        Me.CtSNo.TabIndex = 9
        '
        'FWNo
        '
        Me.FWNo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.FWNo.Enabled = False
        Me.FWNo.FormattingEnabled = True
        Me.FWNo.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5"})
        Me.FWNo.Location = New System.Drawing.Point(105, 142)
        Me.FWNo.Name = "FWNo"
        Me.FWNo.Size = New System.Drawing.Size(35, 21)
        Me.FWNo.TabIndex = 8
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(12, 177)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(128, 23)
        Me.Button1.TabIndex = 10
        Me.Button1.Text = "Calculate Journey Time"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.ForeColor = System.Drawing.Color.White
        Me.Label9.Location = New System.Drawing.Point(148, 60)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(73, 13)
        Me.Label9.TabIndex = 29
        Me.Label9.Text = "Crew Quantity"
        '
        'JourneyTimeOut
        '
        Me.JourneyTimeOut.AutoSize = True
        Me.JourneyTimeOut.ForeColor = System.Drawing.Color.White
        Me.JourneyTimeOut.Location = New System.Drawing.Point(95, 212)
        Me.JourneyTimeOut.Name = "JourneyTimeOut"
        Me.JourneyTimeOut.Size = New System.Drawing.Size(70, 13)
        Me.JourneyTimeOut.TabIndex = 30
        Me.JourneyTimeOut.Text = "Journey Time"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(216, 240)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(63, 13)
        Me.Label4.TabIndex = 32
        Me.Label4.Text = "Version: 1.1"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.ForeColor = System.Drawing.Color.White
        Me.Label11.Location = New System.Drawing.Point(16, 212)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(73, 13)
        Me.Label11.TabIndex = 33
        Me.Label11.Text = "Journey Time:"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.ForeColor = System.Drawing.Color.White
        Me.Label10.Location = New System.Drawing.Point(4, 240)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(136, 13)
        Me.Label10.TabIndex = 34
        Me.Label10.Text = "Made by: Eldevan (#10000)"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(12, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(284, 262)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.JourneyTimeOut)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.CtSNo)
        Me.Controls.Add(Me.FWNo)
        Me.Controls.Add(Me.HammocksNo)
        Me.Controls.Add(Me.SailsNo)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.CrewQty)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.ShipSelect)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.PortBSelect)
        Me.Controls.Add(Me.PortASelect)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Eldevan's Journey Calculator Lite"
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PortASelect As System.Windows.Forms.ComboBox
    Friend WithEvents PortBSelect As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ShipSelect As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents CrewQty As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents SailsNo As System.Windows.Forms.ComboBox
    Friend WithEvents HammocksNo As System.Windows.Forms.ComboBox
    Friend WithEvents CtSNo As System.Windows.Forms.ComboBox
    Friend WithEvents FWNo As System.Windows.Forms.ComboBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents JourneyTimeOut As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label

End Class
