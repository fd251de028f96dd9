<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_Serial_Settings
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.NumericUpDownBaud = New System.Windows.Forms.NumericUpDown()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.NumericUpDownDataBits = New System.Windows.Forms.NumericUpDown()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.ComboBoxStopBits = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.ComboBoxParity = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.ComboBoxFlow = New System.Windows.Forms.ComboBox()
        Me.ButtonOK = New System.Windows.Forms.Button()
        CType(Me.NumericUpDownBaud, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownDataBits, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Text = "Baud rate"
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(80, 16)
        Me.Label1.TabIndex = 0
        '
        'NumericUpDownBaud
        '
        Me.NumericUpDownBaud.Maximum = New Decimal(New Integer() {4000000, 0, 0, 0})
        Me.NumericUpDownBaud.Minimum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.NumericUpDownBaud.Value = New Decimal(New Integer() {9600, 0, 0, 0})
        Me.NumericUpDownBaud.Location = New System.Drawing.Point(130, 12)
        Me.NumericUpDownBaud.Name = "NumericUpDownBaud"
        Me.NumericUpDownBaud.Size = New System.Drawing.Size(156, 23)
        Me.NumericUpDownBaud.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Text = "Data bits"
        Me.Label2.Location = New System.Drawing.Point(12, 44)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(80, 16)
        Me.Label2.TabIndex = 2
        '
        'NumericUpDownDataBits
        '
        Me.NumericUpDownDataBits.Maximum = New Decimal(New Integer() {8, 0, 0, 0})
        Me.NumericUpDownDataBits.Minimum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.NumericUpDownDataBits.Value = New Decimal(New Integer() {8, 0, 0, 0})
        Me.NumericUpDownDataBits.Location = New System.Drawing.Point(130, 41)
        Me.NumericUpDownDataBits.Name = "NumericUpDownDataBits"
        Me.NumericUpDownDataBits.Size = New System.Drawing.Size(156, 23)
        Me.NumericUpDownDataBits.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Text = "Stop bits"
        Me.Label3.Location = New System.Drawing.Point(12, 73)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(80, 16)
        Me.Label3.TabIndex = 4
        '
        'ComboBoxStopBits
        '
        Me.ComboBoxStopBits.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxStopBits.FormattingEnabled = True
        Me.ComboBoxStopBits.Items.AddRange(New Object() {"None", "One", "Two", "OnePointFive"})
        Me.ComboBoxStopBits.Location = New System.Drawing.Point(130, 70)
        Me.ComboBoxStopBits.Name = "ComboBoxStopBits"
        Me.ComboBoxStopBits.Size = New System.Drawing.Size(156, 24)
        Me.ComboBoxStopBits.TabIndex = 5
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Text = "Parity"
        Me.Label4.Location = New System.Drawing.Point(12, 103)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(80, 16)
        Me.Label4.TabIndex = 6
        '
        'ComboBoxParity
        '
        Me.ComboBoxParity.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxParity.FormattingEnabled = True
        Me.ComboBoxParity.Items.AddRange(New Object() {"None", "Odd", "Even", "Mark", "Space"})
        Me.ComboBoxParity.Location = New System.Drawing.Point(130, 100)
        Me.ComboBoxParity.Name = "ComboBoxParity"
        Me.ComboBoxParity.Size = New System.Drawing.Size(156, 24)
        Me.ComboBoxParity.TabIndex = 7
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Text = "Flow control"
        Me.Label5.Location = New System.Drawing.Point(12, 133)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(80, 16)
        Me.Label5.TabIndex = 8
        '
        'ComboBoxFlow
        '
        Me.ComboBoxFlow.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxFlow.FormattingEnabled = True
        Me.ComboBoxFlow.Items.AddRange(New Object() {"None", "XOnXOff", "RequestToSend", "RequestToSendXOnXOff"})
        Me.ComboBoxFlow.Location = New System.Drawing.Point(130, 130)
        Me.ComboBoxFlow.Name = "ComboBoxFlow"
        Me.ComboBoxFlow.Size = New System.Drawing.Size(156, 24)
        Me.ComboBoxFlow.TabIndex = 9
        '
        'ButtonOK
        '
        Me.ButtonOK.Text = "OK"
        Me.ButtonOK.UseVisualStyleBackColor = True
        Me.ButtonOK.Location = New System.Drawing.Point(202, 176)
        Me.ButtonOK.Name = "ButtonOK"
        Me.ButtonOK.Size = New System.Drawing.Size(84, 28)
        Me.ButtonOK.TabIndex = 10
        '
        'Form_Serial_Settings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(300, 220)
        Me.Controls.Add(Me.ButtonOK)
        Me.Controls.Add(Me.ComboBoxFlow)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.ComboBoxParity)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.ComboBoxStopBits)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.NumericUpDownDataBits)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.NumericUpDownBaud)
        Me.Controls.Add(Me.Label1)
        Me.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "Form_Serial_Settings"
        Me.Text = "Serial Port Settings"
        CType(Me.NumericUpDownBaud, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownDataBits, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownBaud As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownDataBits As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxStopBits As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxParity As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxFlow As System.Windows.Forms.ComboBox
    Friend WithEvents ButtonOK As System.Windows.Forms.Button
End Class
