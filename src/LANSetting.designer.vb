<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LANSetting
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
        Me.staticIPGroup = New System.Windows.Forms.GroupBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.selectStatic = New System.Windows.Forms.RadioButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.staticGateway = New System.Windows.Forms.MaskedTextBox()
        Me.staticSubnet = New System.Windows.Forms.MaskedTextBox()
        Me.staticIPAddress = New System.Windows.Forms.MaskedTextBox()
        Me.okBttn = New System.Windows.Forms.Button()
        Me.cancelBttn = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.staticIPGroup.SuspendLayout()
        Me.SuspendLayout()
        '
        'staticIPGroup
        '
        Me.staticIPGroup.Controls.Add(Me.Label3)
        Me.staticIPGroup.Controls.Add(Me.Label2)
        Me.staticIPGroup.Controls.Add(Me.selectStatic)
        Me.staticIPGroup.Controls.Add(Me.Label1)
        Me.staticIPGroup.Controls.Add(Me.staticGateway)
        Me.staticIPGroup.Controls.Add(Me.staticSubnet)
        Me.staticIPGroup.Controls.Add(Me.staticIPAddress)
        Me.staticIPGroup.Location = New System.Drawing.Point(12, 12)
        Me.staticIPGroup.Name = "staticIPGroup"
        Me.staticIPGroup.Size = New System.Drawing.Size(253, 130)
        Me.staticIPGroup.TabIndex = 1
        Me.staticIPGroup.TabStop = False
        Me.staticIPGroup.Text = "Current LAN Settings"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(16, 93)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(87, 13)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "Default gateway:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(16, 65)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(72, 13)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "Subnet mask:"
        '
        'selectStatic
        '
        Me.selectStatic.AutoSize = True
        Me.selectStatic.Location = New System.Drawing.Point(6, 226)
        Me.selectStatic.Name = "selectStatic"
        Me.selectStatic.Size = New System.Drawing.Size(162, 17)
        Me.selectStatic.TabIndex = 2
        Me.selectStatic.TabStop = True
        Me.selectStatic.Text = "Use the following IP address:"
        Me.selectStatic.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(16, 37)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(61, 13)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "IP Address:"
        '
        'staticGateway
        '
        Me.staticGateway.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.staticGateway.Location = New System.Drawing.Point(115, 88)
        Me.staticGateway.Name = "staticGateway"
        Me.staticGateway.Size = New System.Drawing.Size(105, 22)
        Me.staticGateway.TabIndex = 5
        '
        'staticSubnet
        '
        Me.staticSubnet.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.staticSubnet.Location = New System.Drawing.Point(115, 60)
        Me.staticSubnet.Name = "staticSubnet"
        Me.staticSubnet.Size = New System.Drawing.Size(105, 22)
        Me.staticSubnet.TabIndex = 4
        '
        'staticIPAddress
        '
        Me.staticIPAddress.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.staticIPAddress.Location = New System.Drawing.Point(115, 32)
        Me.staticIPAddress.Name = "staticIPAddress"
        Me.staticIPAddress.Size = New System.Drawing.Size(106, 22)
        Me.staticIPAddress.TabIndex = 3
        '
        'okBttn
        '
        Me.okBttn.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.okBttn.Location = New System.Drawing.Point(26, 194)
        Me.okBttn.Name = "okBttn"
        Me.okBttn.Size = New System.Drawing.Size(97, 29)
        Me.okBttn.TabIndex = 2
        Me.okBttn.Text = "OK"
        Me.okBttn.UseVisualStyleBackColor = True
        '
        'cancelBttn
        '
        Me.cancelBttn.Location = New System.Drawing.Point(155, 194)
        Me.cancelBttn.Name = "cancelBttn"
        Me.cancelBttn.Size = New System.Drawing.Size(93, 29)
        Me.cancelBttn.TabIndex = 3
        Me.cancelBttn.Text = "Cancel"
        Me.cancelBttn.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(24, 150)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(192, 13)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "* Enter new LAN settings then click OK"
        '
        'LANSetting
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(283, 245)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.cancelBttn)
        Me.Controls.Add(Me.okBttn)
        Me.Controls.Add(Me.staticIPGroup)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "LANSetting"
        Me.Text = "Internet Protocol V4 Properties"
        Me.staticIPGroup.ResumeLayout(False)
        Me.staticIPGroup.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents staticIPGroup As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents staticGateway As System.Windows.Forms.MaskedTextBox
    Friend WithEvents staticSubnet As System.Windows.Forms.MaskedTextBox
    Friend WithEvents staticIPAddress As System.Windows.Forms.MaskedTextBox
    Friend WithEvents selectStatic As System.Windows.Forms.RadioButton
    Friend WithEvents okBttn As System.Windows.Forms.Button
    Friend WithEvents cancelBttn As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
End Class
