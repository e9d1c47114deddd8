<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class trade_transaction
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(trade_transaction))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.typebox = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.amountbox = New System.Windows.Forms.TextBox()
        Me.tofrom = New System.Windows.Forms.Label()
        Me.tofrombox = New System.Windows.Forms.TextBox()
        Me.usdratebox = New System.Windows.Forms.TextBox()
        Me.USDratetext = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.titlebar = New System.Windows.Forms.Label()
        Me.methodbox = New System.Windows.Forms.ComboBox()
        Me.methodtitle = New System.Windows.Forms.Label()
        Me.pricetext = New System.Windows.Forms.Label()
        Me.localratebox = New System.Windows.Forms.TextBox()
        Me.localratetext = New System.Windows.Forms.Label()
        Me.pricebox = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.usdvalueboxX = New System.Windows.Forms.Label()
        Me.localvalueboxX = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
        '
        'typebox
        '
        Me.typebox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.typebox, "typebox")
        Me.typebox.FormattingEnabled = True
        Me.typebox.Items.AddRange(New Object() {resources.GetString("typebox.Items"), resources.GetString("typebox.Items1"), resources.GetString("typebox.Items2"), resources.GetString("typebox.Items3"), resources.GetString("typebox.Items4")})
        Me.typebox.Name = "typebox"
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.Name = "Label2"
        '
        'amountbox
        '
        resources.ApplyResources(Me.amountbox, "amountbox")
        Me.amountbox.Name = "amountbox"
        '
        'tofrom
        '
        resources.ApplyResources(Me.tofrom, "tofrom")
        Me.tofrom.Name = "tofrom"
        '
        'tofrombox
        '
        resources.ApplyResources(Me.tofrombox, "tofrombox")
        Me.tofrombox.Name = "tofrombox"
        '
        'usdratebox
        '
        resources.ApplyResources(Me.usdratebox, "usdratebox")
        Me.usdratebox.Name = "usdratebox"
        '
        'USDratetext
        '
        resources.ApplyResources(Me.USDratetext, "USDratetext")
        Me.USDratetext.Name = "USDratetext"
        '
        'Label8
        '
        resources.ApplyResources(Me.Label8, "Label8")
        Me.Label8.Name = "Label8"
        '
        'titlebar
        '
        resources.ApplyResources(Me.titlebar, "titlebar")
        Me.titlebar.Name = "titlebar"
        '
        'methodbox
        '
        Me.methodbox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.methodbox, "methodbox")
        Me.methodbox.FormattingEnabled = True
        Me.methodbox.Items.AddRange(New Object() {resources.GetString("methodbox.Items"), resources.GetString("methodbox.Items1"), resources.GetString("methodbox.Items2"), resources.GetString("methodbox.Items3"), resources.GetString("methodbox.Items4")})
        Me.methodbox.Name = "methodbox"
        '
        'methodtitle
        '
        resources.ApplyResources(Me.methodtitle, "methodtitle")
        Me.methodtitle.Name = "methodtitle"
        '
        'pricetext
        '
        resources.ApplyResources(Me.pricetext, "pricetext")
        Me.pricetext.Name = "pricetext"
        '
        'localratebox
        '
        resources.ApplyResources(Me.localratebox, "localratebox")
        Me.localratebox.Name = "localratebox"
        '
        'localratetext
        '
        resources.ApplyResources(Me.localratetext, "localratetext")
        Me.localratetext.Name = "localratetext"
        '
        'pricebox
        '
        resources.ApplyResources(Me.pricebox, "pricebox")
        Me.pricebox.Name = "pricebox"
        '
        'Button1
        '
        resources.ApplyResources(Me.Button1, "Button1")
        Me.Button1.Name = "Button1"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        resources.ApplyResources(Me.Button2, "Button2")
        Me.Button2.Name = "Button2"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'DateTimePicker1
        '
        resources.ApplyResources(Me.DateTimePicker1, "DateTimePicker1")
        Me.DateTimePicker1.Name = "DateTimePicker1"
        '
        'Label3
        '
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.Name = "Label3"
        '
        'Label4
        '
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.Name = "Label4"
        '
        'usdvalueboxX
        '
        resources.ApplyResources(Me.usdvalueboxX, "usdvalueboxX")
        Me.usdvalueboxX.Name = "usdvalueboxX"
        '
        'localvalueboxX
        '
        resources.ApplyResources(Me.localvalueboxX, "localvalueboxX")
        Me.localvalueboxX.Name = "localvalueboxX"
        '
        'Label5
        '
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.Name = "Label5"
        '
        'Label6
        '
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.Name = "Label6"
        '
        'Label7
        '
        resources.ApplyResources(Me.Label7, "Label7")
        Me.Label7.Name = "Label7"
        '
        'trade_transaction
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Window
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.localvalueboxX)
        Me.Controls.Add(Me.usdvalueboxX)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.DateTimePicker1)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.pricebox)
        Me.Controls.Add(Me.localratebox)
        Me.Controls.Add(Me.localratetext)
        Me.Controls.Add(Me.pricetext)
        Me.Controls.Add(Me.methodbox)
        Me.Controls.Add(Me.methodtitle)
        Me.Controls.Add(Me.titlebar)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.usdratebox)
        Me.Controls.Add(Me.USDratetext)
        Me.Controls.Add(Me.tofrombox)
        Me.Controls.Add(Me.tofrom)
        Me.Controls.Add(Me.amountbox)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.typebox)
        Me.Controls.Add(Me.Label1)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "trade_transaction"
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As Label
    Friend WithEvents typebox As ComboBox
    Friend WithEvents Label2 As Label
    Friend WithEvents amountbox As TextBox
    Friend WithEvents tofrom As Label
    Friend WithEvents tofrombox As TextBox
    Friend WithEvents usdratebox As TextBox
    Friend WithEvents USDratetext As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents titlebar As Label
    Friend WithEvents methodbox As ComboBox
    Friend WithEvents methodtitle As Label
    Friend WithEvents pricetext As Label
    Friend WithEvents localratebox As TextBox
    Friend WithEvents localratetext As Label
    Friend WithEvents pricebox As TextBox
    Friend WithEvents Button1 As Button
    Friend WithEvents Button2 As Button
    Friend WithEvents DateTimePicker1 As DateTimePicker
    Friend WithEvents Label3 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents usdvalueboxX As Label
    Friend WithEvents localvalueboxX As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label7 As Label
End Class
