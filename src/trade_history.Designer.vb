<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class trade_history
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
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.withdrawbutton = New System.Windows.Forms.Button()
        Me.depositbutton = New System.Windows.Forms.Button()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.historytable = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.total_gainspentusd = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.total_gainspentlocal = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.total_sellingetnusd = New System.Windows.Forms.Label()
        Me.total_buyingetnlocal = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.total_sellingetnlocal = New System.Windows.Forms.Label()
        Me.total_buyingetnusd = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.total_profitpercent = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.total_etnvaluelocal = New System.Windows.Forms.Label()
        Me.total_etnvalueusd = New System.Windows.Forms.Label()
        Me.total_etnwithdrawn = New System.Windows.Forms.Label()
        Me.total_etnadded = New System.Windows.Forms.Label()
        Me.total_profitusd = New System.Windows.Forms.Label()
        Me.total_etninwallet = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.Window
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Label30)
        Me.Panel1.Controls.Add(Me.ComboBox2)
        Me.Panel1.Controls.Add(Me.Label17)
        Me.Panel1.Controls.Add(Me.ComboBox1)
        Me.Panel1.Controls.Add(Me.TextBox2)
        Me.Panel1.Controls.Add(Me.TextBox1)
        Me.Panel1.Controls.Add(Me.Label9)
        Me.Panel1.Controls.Add(Me.withdrawbutton)
        Me.Panel1.Controls.Add(Me.depositbutton)
        Me.Panel1.Controls.Add(Me.Panel7)
        Me.Panel1.Controls.Add(Me.Panel6)
        Me.Panel1.Controls.Add(Me.Label34)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(233, 1007)
        Me.Panel1.TabIndex = 1
        '
        'ComboBox2
        '
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Items.AddRange(New Object() {"Ascending", "Descending"})
        Me.ComboBox2.Location = New System.Drawing.Point(33, 402)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(121, 21)
        Me.ComboBox2.TabIndex = 22
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(33, 356)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(59, 13)
        Me.Label17.TabIndex = 21
        Me.Label17.Text = "Order by:"
        '
        'ComboBox1
        '
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {"DATE", "TX TYPE", "AMOUNT (ETN)", "EXCHANGE RATE", "PURCHASE BASE", "FROM", "TO", "USD VALUE", "LOCAL VALUE"})
        Me.ComboBox1.Location = New System.Drawing.Point(33, 375)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(121, 21)
        Me.ComboBox1.TabIndex = 20
        '
        'TextBox2
        '
        Me.TextBox2.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox2.Location = New System.Drawing.Point(33, 247)
        Me.TextBox2.Multiline = True
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.ReadOnly = True
        Me.TextBox2.Size = New System.Drawing.Size(135, 52)
        Me.TextBox2.TabIndex = 19
        Me.TextBox2.Text = "Add recently sold ETN" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Sold via exchanges" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Transfered to others" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox1.Location = New System.Drawing.Point(32, 137)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.Size = New System.Drawing.Size(133, 52)
        Me.TextBox1.TabIndex = 18
        Me.TextBox1.Text = "Add recently mined ETN" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Purchases via exchanges" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Donations" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(30, 69)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(99, 17)
        Me.Label9.TabIndex = 17
        Me.Label9.Text = "Create Entry"
        '
        'withdrawbutton
        '
        Me.withdrawbutton.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.withdrawbutton.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.withdrawbutton.Location = New System.Drawing.Point(26, 207)
        Me.withdrawbutton.Name = "withdrawbutton"
        Me.withdrawbutton.Size = New System.Drawing.Size(135, 34)
        Me.withdrawbutton.TabIndex = 16
        Me.withdrawbutton.Text = "Withdraw ETN"
        Me.withdrawbutton.UseVisualStyleBackColor = False
        '
        'depositbutton
        '
        Me.depositbutton.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.depositbutton.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.depositbutton.Location = New System.Drawing.Point(26, 97)
        Me.depositbutton.Name = "depositbutton"
        Me.depositbutton.Size = New System.Drawing.Size(135, 34)
        Me.depositbutton.TabIndex = 15
        Me.depositbutton.Text = "Deposit ETN"
        Me.depositbutton.UseVisualStyleBackColor = False
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel7.Location = New System.Drawing.Point(218, 0)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(13, 1005)
        Me.Panel7.TabIndex = 14
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel6.Location = New System.Drawing.Point(0, 0)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(10, 1005)
        Me.Panel6.TabIndex = 13
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.Location = New System.Drawing.Point(29, 326)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(122, 17)
        Me.Label34.TabIndex = 1
        Me.Label34.Text = "Display Options"
        '
        'Panel2
        '
        Me.Panel2.AutoSize = True
        Me.Panel2.BackColor = System.Drawing.SystemColors.Window
        Me.Panel2.Controls.Add(Me.historytable)
        Me.Panel2.Controls.Add(Me.TableLayoutPanel1)
        Me.Panel2.Controls.Add(Me.Panel3)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(233, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1351, 1007)
        Me.Panel2.TabIndex = 2
        '
        'historytable
        '
        Me.historytable.AutoScroll = True
        Me.historytable.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.historytable.ColumnCount = 10
        Me.historytable.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.historytable.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 11.11111!))
        Me.historytable.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 11.11111!))
        Me.historytable.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 11.11111!))
        Me.historytable.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 11.11111!))
        Me.historytable.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 11.11111!))
        Me.historytable.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 11.11111!))
        Me.historytable.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 11.11111!))
        Me.historytable.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 11.11111!))
        Me.historytable.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 11.11111!))
        Me.historytable.Dock = System.Windows.Forms.DockStyle.Fill
        Me.historytable.Location = New System.Drawing.Point(0, 31)
        Me.historytable.Name = "historytable"
        Me.historytable.RowCount = 5
        Me.historytable.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.historytable.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.historytable.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.historytable.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.historytable.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.historytable.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.historytable.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.historytable.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.historytable.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.historytable.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.historytable.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.historytable.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.historytable.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.historytable.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.historytable.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.historytable.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.historytable.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.historytable.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.historytable.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.historytable.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.historytable.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.historytable.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.historytable.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.historytable.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.historytable.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.historytable.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.historytable.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.historytable.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.historytable.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.historytable.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.historytable.Size = New System.Drawing.Size(1351, 810)
        Me.historytable.TabIndex = 3
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.AutoSize = True
        Me.TableLayoutPanel1.BackColor = System.Drawing.SystemColors.Menu
        Me.TableLayoutPanel1.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.TableLayoutPanel1.ColumnCount = 10
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 11.11111!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 11.11111!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 11.11111!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 11.11111!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 11.11111!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 11.11111!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 11.11111!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 11.11111!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 11.11111!))
        Me.TableLayoutPanel1.Controls.Add(Me.Label8, 9, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label7, 8, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label5, 6, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label4, 4, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label3, 3, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label2, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label1, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label6, 7, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label25, 5, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 29.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(1351, 31)
        Me.TableLayoutPanel1.TabIndex = 2
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(1201, 1)
        Me.Label8.Name = "Label8"
        Me.Label8.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.Label8.Size = New System.Drawing.Size(93, 20)
        Me.Label8.TabIndex = 9
        Me.Label8.Text = "Local Value"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(1054, 1)
        Me.Label7.Name = "Label7"
        Me.Label7.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.Label7.Size = New System.Drawing.Size(86, 20)
        Me.Label7.TabIndex = 8
        Me.Label7.Text = "USD Value"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(760, 1)
        Me.Label5.Name = "Label5"
        Me.Label5.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.Label5.Size = New System.Drawing.Size(44, 20)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "From"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(466, 1)
        Me.Label4.Name = "Label4"
        Me.Label4.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.Label4.Size = New System.Drawing.Size(122, 29)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Exchange Rate (USD)"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(319, 1)
        Me.Label3.Name = "Label3"
        Me.Label3.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.Label3.Size = New System.Drawing.Size(110, 20)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Amount (ETN)"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(172, 1)
        Me.Label2.Name = "Label2"
        Me.Label2.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.Label2.Size = New System.Drawing.Size(69, 20)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "TX Type"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(25, 1)
        Me.Label1.Name = "Label1"
        Me.Label1.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.Label1.Size = New System.Drawing.Size(42, 20)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Date"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(907, 1)
        Me.Label6.Name = "Label6"
        Me.Label6.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.Label6.Size = New System.Drawing.Size(27, 20)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "To"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(613, 1)
        Me.Label25.Name = "Label25"
        Me.Label25.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.Label25.Size = New System.Drawing.Size(117, 20)
        Me.Label25.TabIndex = 10
        Me.Label25.Text = "Purchase Base"
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.Label10)
        Me.Panel3.Controls.Add(Me.total_gainspentusd)
        Me.Panel3.Controls.Add(Me.Label18)
        Me.Panel3.Controls.Add(Me.total_gainspentlocal)
        Me.Panel3.Controls.Add(Me.Label20)
        Me.Panel3.Controls.Add(Me.total_sellingetnusd)
        Me.Panel3.Controls.Add(Me.total_buyingetnlocal)
        Me.Panel3.Controls.Add(Me.Label32)
        Me.Panel3.Controls.Add(Me.Label33)
        Me.Panel3.Controls.Add(Me.total_sellingetnlocal)
        Me.Panel3.Controls.Add(Me.total_buyingetnusd)
        Me.Panel3.Controls.Add(Me.Label28)
        Me.Panel3.Controls.Add(Me.Label29)
        Me.Panel3.Controls.Add(Me.total_profitpercent)
        Me.Panel3.Controls.Add(Me.Label24)
        Me.Panel3.Controls.Add(Me.total_etnvaluelocal)
        Me.Panel3.Controls.Add(Me.total_etnvalueusd)
        Me.Panel3.Controls.Add(Me.total_etnwithdrawn)
        Me.Panel3.Controls.Add(Me.total_etnadded)
        Me.Panel3.Controls.Add(Me.total_profitusd)
        Me.Panel3.Controls.Add(Me.total_etninwallet)
        Me.Panel3.Controls.Add(Me.Label15)
        Me.Panel3.Controls.Add(Me.Label16)
        Me.Panel3.Controls.Add(Me.Label13)
        Me.Panel3.Controls.Add(Me.Label14)
        Me.Panel3.Controls.Add(Me.Label12)
        Me.Panel3.Controls.Add(Me.Label11)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(0, 841)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1351, 166)
        Me.Panel3.TabIndex = 1
        '
        'Label10
        '
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label10.Location = New System.Drawing.Point(980, 109)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(330, 2)
        Me.Label10.TabIndex = 28
        '
        'total_gainspentusd
        '
        Me.total_gainspentusd.AutoSize = True
        Me.total_gainspentusd.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.total_gainspentusd.Location = New System.Drawing.Point(1242, 14)
        Me.total_gainspentusd.Name = "total_gainspentusd"
        Me.total_gainspentusd.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.total_gainspentusd.Size = New System.Drawing.Size(76, 17)
        Me.total_gainspentusd.TabIndex = 27
        Me.total_gainspentusd.Text = "000000.00"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(980, 14)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(154, 17)
        Me.Label18.TabIndex = 26
        Me.Label18.Text = "Gain - Spent (USD):"
        '
        'total_gainspentlocal
        '
        Me.total_gainspentlocal.AutoSize = True
        Me.total_gainspentlocal.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.total_gainspentlocal.Location = New System.Drawing.Point(1242, 35)
        Me.total_gainspentlocal.Name = "total_gainspentlocal"
        Me.total_gainspentlocal.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.total_gainspentlocal.Size = New System.Drawing.Size(76, 17)
        Me.total_gainspentlocal.TabIndex = 25
        Me.total_gainspentlocal.Text = "000000.00"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(980, 35)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(161, 17)
        Me.Label20.TabIndex = 24
        Me.Label20.Text = "Gain - Spent (Local):"
        '
        'total_sellingetnusd
        '
        Me.total_sellingetnusd.AutoSize = True
        Me.total_sellingetnusd.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.total_sellingetnusd.Location = New System.Drawing.Point(740, 56)
        Me.total_sellingetnusd.Name = "total_sellingetnusd"
        Me.total_sellingetnusd.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.total_sellingetnusd.Size = New System.Drawing.Size(76, 17)
        Me.total_sellingetnusd.TabIndex = 23
        Me.total_sellingetnusd.Text = "000000.00"
        '
        'total_buyingetnlocal
        '
        Me.total_buyingetnlocal.AutoSize = True
        Me.total_buyingetnlocal.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.total_buyingetnlocal.Location = New System.Drawing.Point(740, 35)
        Me.total_buyingetnlocal.Name = "total_buyingetnlocal"
        Me.total_buyingetnlocal.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.total_buyingetnlocal.Size = New System.Drawing.Size(76, 17)
        Me.total_buyingetnlocal.TabIndex = 22
        Me.total_buyingetnlocal.Text = "000000.00"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(478, 56)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(210, 17)
        Me.Label32.TabIndex = 21
        Me.Label32.Text = "Total Gained Selling (USD):"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.Location = New System.Drawing.Point(478, 35)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(243, 17)
        Me.Label33.TabIndex = 20
        Me.Label33.Text = "Total Spent Buying ETN (Local):"
        '
        'total_sellingetnlocal
        '
        Me.total_sellingetnlocal.AutoSize = True
        Me.total_sellingetnlocal.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.total_sellingetnlocal.Location = New System.Drawing.Point(740, 77)
        Me.total_sellingetnlocal.Name = "total_sellingetnlocal"
        Me.total_sellingetnlocal.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.total_sellingetnlocal.Size = New System.Drawing.Size(76, 17)
        Me.total_sellingetnlocal.TabIndex = 19
        Me.total_sellingetnlocal.Text = "000000.00"
        '
        'total_buyingetnusd
        '
        Me.total_buyingetnusd.AutoSize = True
        Me.total_buyingetnusd.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.total_buyingetnusd.Location = New System.Drawing.Point(740, 14)
        Me.total_buyingetnusd.Name = "total_buyingetnusd"
        Me.total_buyingetnusd.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.total_buyingetnusd.Size = New System.Drawing.Size(76, 17)
        Me.total_buyingetnusd.TabIndex = 18
        Me.total_buyingetnusd.Text = "000000.00"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(478, 77)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(217, 17)
        Me.Label28.TabIndex = 17
        Me.Label28.Text = "Total Gained Selling (Local):"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(478, 14)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(236, 17)
        Me.Label29.TabIndex = 16
        Me.Label29.Text = "Total Spent Buying ETN (USD):"
        '
        'total_profitpercent
        '
        Me.total_profitpercent.AutoSize = True
        Me.total_profitpercent.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.total_profitpercent.Location = New System.Drawing.Point(1242, 142)
        Me.total_profitpercent.Name = "total_profitpercent"
        Me.total_profitpercent.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.total_profitpercent.Size = New System.Drawing.Size(56, 17)
        Me.total_profitpercent.TabIndex = 15
        Me.total_profitpercent.Text = "00.00%"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(980, 142)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(169, 17)
        Me.Label24.TabIndex = 14
        Me.Label24.Text = "Total Profit Gained %:"
        '
        'total_etnvaluelocal
        '
        Me.total_etnvaluelocal.AutoSize = True
        Me.total_etnvaluelocal.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.total_etnvaluelocal.Location = New System.Drawing.Point(1242, 77)
        Me.total_etnvaluelocal.Name = "total_etnvaluelocal"
        Me.total_etnvaluelocal.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.total_etnvaluelocal.Size = New System.Drawing.Size(76, 17)
        Me.total_etnvaluelocal.TabIndex = 13
        Me.total_etnvaluelocal.Text = "000000.00"
        '
        'total_etnvalueusd
        '
        Me.total_etnvalueusd.AutoSize = True
        Me.total_etnvalueusd.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.total_etnvalueusd.Location = New System.Drawing.Point(1242, 56)
        Me.total_etnvalueusd.Name = "total_etnvalueusd"
        Me.total_etnvalueusd.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.total_etnvalueusd.Size = New System.Drawing.Size(76, 17)
        Me.total_etnvalueusd.TabIndex = 12
        Me.total_etnvalueusd.Text = "000000.00"
        '
        'total_etnwithdrawn
        '
        Me.total_etnwithdrawn.AutoSize = True
        Me.total_etnwithdrawn.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.total_etnwithdrawn.Location = New System.Drawing.Point(239, 35)
        Me.total_etnwithdrawn.Name = "total_etnwithdrawn"
        Me.total_etnwithdrawn.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.total_etnwithdrawn.Size = New System.Drawing.Size(76, 17)
        Me.total_etnwithdrawn.TabIndex = 11
        Me.total_etnwithdrawn.Text = "000000.00"
        '
        'total_etnadded
        '
        Me.total_etnadded.AutoSize = True
        Me.total_etnadded.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.total_etnadded.Location = New System.Drawing.Point(239, 14)
        Me.total_etnadded.Name = "total_etnadded"
        Me.total_etnadded.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.total_etnadded.Size = New System.Drawing.Size(76, 17)
        Me.total_etnadded.TabIndex = 10
        Me.total_etnadded.Text = "000000.00"
        '
        'total_profitusd
        '
        Me.total_profitusd.AutoSize = True
        Me.total_profitusd.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.total_profitusd.Location = New System.Drawing.Point(1242, 124)
        Me.total_profitusd.Name = "total_profitusd"
        Me.total_profitusd.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.total_profitusd.Size = New System.Drawing.Size(76, 17)
        Me.total_profitusd.TabIndex = 9
        Me.total_profitusd.Text = "000000.00"
        '
        'total_etninwallet
        '
        Me.total_etninwallet.AutoSize = True
        Me.total_etninwallet.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.total_etninwallet.Location = New System.Drawing.Point(239, 56)
        Me.total_etninwallet.Name = "total_etninwallet"
        Me.total_etninwallet.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.total_etninwallet.Size = New System.Drawing.Size(76, 17)
        Me.total_etninwallet.TabIndex = 0
        Me.total_etninwallet.Text = "000000.00"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(977, 77)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(242, 17)
        Me.Label15.TabIndex = 8
        Me.Label15.Text = "Total Owned ETN Value (Local):"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(980, 56)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(235, 17)
        Me.Label16.TabIndex = 7
        Me.Label16.Text = "Total Owned ETN Value (USD):"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(980, 124)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(200, 17)
        Me.Label13.TabIndex = 6
        Me.Label13.Text = "Total Profit Gained (USD):"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(34, 56)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(174, 17)
        Me.Label14.TabIndex = 5
        Me.Label14.Text = "Total ETN in Wallet(s):"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(34, 35)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(166, 17)
        Me.Label12.TabIndex = 4
        Me.Label12.Text = "Total ETN Withdrawn:"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(34, 14)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(137, 17)
        Me.Label11.TabIndex = 3
        Me.Label11.Text = "Total ETN Added:"
        '
        'Label30
        '
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(16, 8)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(196, 30)
        Me.Label30.TabIndex = 74
        Me.Label30.Text = "Trade History"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'trade_history
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1584, 1007)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.DoubleBuffered = True
        Me.Name = "trade_history"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel1 As Panel
    Friend WithEvents depositbutton As Button
    Friend WithEvents Panel7 As Panel
    Friend WithEvents Panel6 As Panel
    Friend WithEvents Panel2 As Panel
    Friend WithEvents Panel3 As Panel
    Friend WithEvents TextBox2 As TextBox
    Friend WithEvents TextBox1 As TextBox
    Friend WithEvents Label9 As Label
    Friend WithEvents withdrawbutton As Button
    Friend WithEvents historytable As TableLayoutPanel
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents Label8 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents total_etnvaluelocal As Label
    Friend WithEvents total_etnvalueusd As Label
    Friend WithEvents total_etnwithdrawn As Label
    Friend WithEvents total_etnadded As Label
    Friend WithEvents total_profitusd As Label
    Friend WithEvents total_etninwallet As Label
    Friend WithEvents Label15 As Label
    Friend WithEvents Label16 As Label
    Friend WithEvents Label13 As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents Label34 As Label
    Friend WithEvents total_profitpercent As Label
    Friend WithEvents Label24 As Label
    Friend WithEvents Label25 As Label
    Friend WithEvents total_sellingetnusd As Label
    Friend WithEvents total_buyingetnlocal As Label
    Friend WithEvents Label32 As Label
    Friend WithEvents Label33 As Label
    Friend WithEvents total_sellingetnlocal As Label
    Friend WithEvents total_buyingetnusd As Label
    Friend WithEvents Label28 As Label
    Friend WithEvents Label29 As Label
    Friend WithEvents total_gainspentusd As Label
    Friend WithEvents Label18 As Label
    Friend WithEvents total_gainspentlocal As Label
    Friend WithEvents Label20 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents ComboBox2 As ComboBox
    Friend WithEvents Label17 As Label
    Friend WithEvents ComboBox1 As ComboBox
    Friend WithEvents Label30 As Label
End Class
