Namespace SmartDeviceProject1
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form2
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
        Me.txtIpaddr = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtPort = New System.Windows.Forms.TextBox()
        Me.txtDbName = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtSqlQuery = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtSqlExecute = New System.Windows.Forms.TextBox()
        Me.btnQuery = New System.Windows.Forms.Button()
        Me.btnExecute = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'txtIpaddr
        '
        Me.txtIpaddr.Font = New System.Drawing.Font("Tahoma", 24.0!, System.Drawing.FontStyle.Regular)
        Me.txtIpaddr.Location = New System.Drawing.Point(158, 13)
        Me.txtIpaddr.Name = "txtIpaddr"
        Me.txtIpaddr.Size = New System.Drawing.Size(290, 45)
        Me.txtIpaddr.TabIndex = 0
        Me.txtIpaddr.Text = "192.168.1.120"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 14.0!, System.Drawing.FontStyle.Regular)
        Me.Label1.Location = New System.Drawing.Point(3, 27)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(149, 31)
        Me.Label1.Text = "IP Address : "
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 14.0!, System.Drawing.FontStyle.Regular)
        Me.Label2.Location = New System.Drawing.Point(0, 80)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(149, 31)
        Me.Label2.Text = "Port :"
        '
        'txtPort
        '
        Me.txtPort.Font = New System.Drawing.Font("Tahoma", 24.0!, System.Drawing.FontStyle.Regular)
        Me.txtPort.Location = New System.Drawing.Point(158, 66)
        Me.txtPort.Name = "txtPort"
        Me.txtPort.Size = New System.Drawing.Size(113, 45)
        Me.txtPort.TabIndex = 3
        Me.txtPort.Text = "11433"
        '
        'txtDbName
        '
        Me.txtDbName.Font = New System.Drawing.Font("Tahoma", 24.0!, System.Drawing.FontStyle.Regular)
        Me.txtDbName.Location = New System.Drawing.Point(158, 117)
        Me.txtDbName.Name = "txtDbName"
        Me.txtDbName.Size = New System.Drawing.Size(290, 45)
        Me.txtDbName.TabIndex = 4
        Me.txtDbName.Text = "DEMODATA"
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 14.0!, System.Drawing.FontStyle.Regular)
        Me.Label3.Location = New System.Drawing.Point(3, 131)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(149, 31)
        Me.Label3.Text = "DB name :"
        '
        'txtSqlQuery
        '
        Me.txtSqlQuery.Font = New System.Drawing.Font("Tahoma", 24.0!, System.Drawing.FontStyle.Regular)
        Me.txtSqlQuery.Location = New System.Drawing.Point(3, 226)
        Me.txtSqlQuery.Multiline = True
        Me.txtSqlQuery.Name = "txtSqlQuery"
        Me.txtSqlQuery.Size = New System.Drawing.Size(472, 150)
        Me.txtSqlQuery.TabIndex = 7
        Me.txtSqlQuery.Text = "SELECT * FROM Billing"
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 14.0!, System.Drawing.FontStyle.Regular)
        Me.Label4.Location = New System.Drawing.Point(3, 192)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(149, 31)
        Me.Label4.Text = "Query SQL :"
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 14.0!, System.Drawing.FontStyle.Regular)
        Me.Label5.Location = New System.Drawing.Point(0, 396)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(214, 31)
        Me.Label5.Text = "Non Query SQL :"
        '
        'txtSqlExecute
        '
        Me.txtSqlExecute.Font = New System.Drawing.Font("Tahoma", 24.0!, System.Drawing.FontStyle.Regular)
        Me.txtSqlExecute.Location = New System.Drawing.Point(3, 430)
        Me.txtSqlExecute.Multiline = True
        Me.txtSqlExecute.Name = "txtSqlExecute"
        Me.txtSqlExecute.Size = New System.Drawing.Size(472, 160)
        Me.txtSqlExecute.TabIndex = 12
        Me.txtSqlExecute.Text = "UPDATE Billing SET Comments='test9' WHERE Student_ID=100062607"
        '
        'btnQuery
        '
        Me.btnQuery.Location = New System.Drawing.Point(158, 183)
        Me.btnQuery.Name = "btnQuery"
        Me.btnQuery.Size = New System.Drawing.Size(96, 40)
        Me.btnQuery.TabIndex = 13
        Me.btnQuery.Text = "Send"
        '
        'btnExecute
        '
        Me.btnExecute.Location = New System.Drawing.Point(158, 387)
        Me.btnExecute.Name = "btnExecute"
        Me.btnExecute.Size = New System.Drawing.Size(96, 40)
        Me.btnExecute.TabIndex = 14
        Me.btnExecute.Text = "Send"
        '
        'Form2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(478, 615)
        Me.Controls.Add(Me.btnExecute)
        Me.Controls.Add(Me.btnQuery)
        Me.Controls.Add(Me.txtSqlExecute)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtSqlQuery)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtDbName)
        Me.Controls.Add(Me.txtPort)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtIpaddr)
        Me.Name = "Form2"
        Me.Text = "Form2"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents txtIpaddr As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtPort As System.Windows.Forms.TextBox
    Friend WithEvents txtDbName As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtSqlQuery As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtSqlExecute As System.Windows.Forms.TextBox
    Friend WithEvents btnQuery As System.Windows.Forms.Button
    Friend WithEvents btnExecute As System.Windows.Forms.Button
End Class
End Namespace
