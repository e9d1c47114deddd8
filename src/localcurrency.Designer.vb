<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class localcurrency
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(localcurrency))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.currencybox = New System.Windows.Forms.ComboBox()
        Me.cancelbuttonx = New System.Windows.Forms.Button()
        Me.acceptbuttonx = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(50, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(167, 17)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Select Local Currency"
        '
        'currencybox
        '
        Me.currencybox.FormattingEnabled = True
        Me.currencybox.Items.AddRange(New Object() {"ARS", "AUD", "BDT", "BRL", "CAD", "CDF", "CHF", "CLP", "CNY", "COP", "DKK", "EGP", "EUR", "GBP", "GHS", "HKD", "HUF", "IDR", "INR", "JPY", "KRW", "MXN", "MYR", "NGN", "NOK", "NZD", "PHP", "PLN", "RON", "RUB", "SEK", "SGD", "THB", "TWD", "UAH", "USD", "VES", "VND", "ZAR"})
        Me.currencybox.Location = New System.Drawing.Point(51, 36)
        Me.currencybox.Name = "currencybox"
        Me.currencybox.Size = New System.Drawing.Size(164, 21)
        Me.currencybox.TabIndex = 1
        '
        'cancelbuttonx
        '
        Me.cancelbuttonx.Location = New System.Drawing.Point(51, 71)
        Me.cancelbuttonx.Name = "cancelbuttonx"
        Me.cancelbuttonx.Size = New System.Drawing.Size(75, 23)
        Me.cancelbuttonx.TabIndex = 2
        Me.cancelbuttonx.Text = "Cancel"
        Me.cancelbuttonx.UseVisualStyleBackColor = True
        '
        'acceptbuttonx
        '
        Me.acceptbuttonx.Location = New System.Drawing.Point(140, 71)
        Me.acceptbuttonx.Name = "acceptbuttonx"
        Me.acceptbuttonx.Size = New System.Drawing.Size(75, 23)
        Me.acceptbuttonx.TabIndex = 3
        Me.acceptbuttonx.Text = "Accept"
        Me.acceptbuttonx.UseVisualStyleBackColor = True
        '
        'localcurrency
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Window
        Me.ClientSize = New System.Drawing.Size(266, 106)
        Me.Controls.Add(Me.acceptbuttonx)
        Me.Controls.Add(Me.cancelbuttonx)
        Me.Controls.Add(Me.currencybox)
        Me.Controls.Add(Me.Label1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(282, 145)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(282, 39)
        Me.Name = "localcurrency"
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Local Currency Selection"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As Label
    Friend WithEvents currencybox As ComboBox
    Friend WithEvents cancelbuttonx As Button
    Friend WithEvents acceptbuttonx As Button
End Class
