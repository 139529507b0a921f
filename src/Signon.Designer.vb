<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Signon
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Signon))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.UserIDVal = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.UserPassVal = New System.Windows.Forms.TextBox()
        Me.Logon = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(27, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(119, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Enter Lorrevia User ID :"
        '
        'UserIDVal
        '
        Me.UserIDVal.BackColor = System.Drawing.SystemColors.Info
        Me.UserIDVal.Location = New System.Drawing.Point(29, 25)
        Me.UserIDVal.Name = "UserIDVal"
        Me.UserIDVal.Size = New System.Drawing.Size(200, 20)
        Me.UserIDVal.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(28, 58)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(129, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Enter Lorrevia Password :"
        '
        'UserPassVal
        '
        Me.UserPassVal.BackColor = System.Drawing.SystemColors.Info
        Me.UserPassVal.Location = New System.Drawing.Point(29, 74)
        Me.UserPassVal.MaxLength = 25
        Me.UserPassVal.Name = "UserPassVal"
        Me.UserPassVal.Size = New System.Drawing.Size(198, 20)
        Me.UserPassVal.TabIndex = 3
        Me.UserPassVal.UseSystemPasswordChar = True
        '
        'Logon
        '
        Me.Logon.Location = New System.Drawing.Point(95, 111)
        Me.Logon.Name = "Logon"
        Me.Logon.Size = New System.Drawing.Size(73, 21)
        Me.Logon.TabIndex = 4
        Me.Logon.Text = "Logon"
        Me.Logon.UseVisualStyleBackColor = True
        '
        'Signon
        '
        Me.AcceptButton = Me.Logon
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BackColor = System.Drawing.Color.Gainsboro
        Me.ClientSize = New System.Drawing.Size(278, 144)
        Me.Controls.Add(Me.Logon)
        Me.Controls.Add(Me.UserPassVal)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.UserIDVal)
        Me.Controls.Add(Me.Label1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Signon"
        Me.Text = "Lorrevia Signon"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents UserIDVal As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents UserPassVal As System.Windows.Forms.TextBox
    Friend WithEvents Logon As System.Windows.Forms.Button
End Class
