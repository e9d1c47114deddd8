<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class prices_exchanges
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(prices_exchanges))
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox7 = New System.Windows.Forms.PictureBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.liquidvol = New System.Windows.Forms.Label()
        Me.liquidusdt = New System.Windows.Forms.Label()
        Me.liquideths = New System.Windows.Forms.Label()
        Me.liquidsats = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.kucoinvol = New System.Windows.Forms.Label()
        Me.kucoinusdt = New System.Windows.Forms.Label()
        Me.kucoineths = New System.Windows.Forms.Label()
        Me.kucoinsats = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.PictureBox11 = New System.Windows.Forms.PictureBox()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.sisvol = New System.Windows.Forms.Label()
        Me.sisusdt = New System.Windows.Forms.Label()
        Me.siseths = New System.Windows.Forms.Label()
        Me.sissats = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.PictureBox13 = New System.Windows.Forms.PictureBox()
        Me.PictureBox9 = New System.Windows.Forms.PictureBox()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.ogrevol = New System.Windows.Forms.Label()
        Me.ogreusdt = New System.Windows.Forms.Label()
        Me.ogreeths = New System.Windows.Forms.Label()
        Me.ogresats = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.huobivol = New System.Windows.Forms.Label()
        Me.huobiusdt = New System.Windows.Forms.Label()
        Me.huobieths = New System.Windows.Forms.Label()
        Me.huobisats = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.hitbtcvol = New System.Windows.Forms.Label()
        Me.hitbtcusdt = New System.Windows.Forms.Label()
        Me.hitbtceths = New System.Windows.Forms.Label()
        Me.hitbtcsats = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.cryptopiavol = New System.Windows.Forms.Label()
        Me.cryptopiausdt = New System.Windows.Forms.Label()
        Me.cryptopiaeths = New System.Windows.Forms.Label()
        Me.cryptopiasats = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.coinbenevol = New System.Windows.Forms.Label()
        Me.coinbeneusdt = New System.Windows.Forms.Label()
        Me.coinbeneeths = New System.Windows.Forms.Label()
        Me.coinbenesats = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel5.SuspendLayout()
        Me.Panel6.SuspendLayout()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel7.SuspendLayout()
        CType(Me.PictureBox13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel9.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'PictureBox1
        '
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.InitialImage = CType(resources.GetObject("PictureBox1.InitialImage"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(4, 4)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(3, 3, 0, 3)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(350, 94)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'PictureBox7
        '
        Me.PictureBox7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox7.Image = CType(resources.GetObject("PictureBox7.Image"), System.Drawing.Image)
        Me.PictureBox7.Location = New System.Drawing.Point(4, 307)
        Me.PictureBox7.Margin = New System.Windows.Forms.Padding(3, 3, 0, 3)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(350, 94)
        Me.PictureBox7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox7.TabIndex = 16
        Me.PictureBox7.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(4, 105)
        Me.PictureBox3.Margin = New System.Windows.Forms.Padding(3, 3, 0, 3)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(350, 94)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox3.TabIndex = 17
        Me.PictureBox3.TabStop = False
        '
        'PictureBox5
        '
        Me.PictureBox5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox5.Image = CType(resources.GetObject("PictureBox5.Image"), System.Drawing.Image)
        Me.PictureBox5.Location = New System.Drawing.Point(4, 206)
        Me.PictureBox5.Margin = New System.Windows.Forms.Padding(3, 3, 0, 3)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(350, 94)
        Me.PictureBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox5.TabIndex = 18
        Me.PictureBox5.TabStop = False
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.AutoScroll = True
        Me.TableLayoutPanel1.AutoSize = True
        Me.TableLayoutPanel1.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 30.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 70.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.PictureBox2, 0, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel5, 1, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel6, 1, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.PictureBox11, 0, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel7, 1, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.PictureBox13, 0, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.PictureBox9, 0, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel9, 1, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel4, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel3, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel2, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.PictureBox5, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.PictureBox3, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.PictureBox7, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.PictureBox1, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel1, 1, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 9
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(1184, 784)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'PictureBox2
        '
        Me.PictureBox2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.InitialImage = CType(resources.GetObject("PictureBox2.InitialImage"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(4, 711)
        Me.PictureBox2.Margin = New System.Windows.Forms.Padding(3, 3, 0, 3)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(350, 94)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 50
        Me.PictureBox2.TabStop = False
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.SystemColors.Window
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel5.Controls.Add(Me.liquidvol)
        Me.Panel5.Controls.Add(Me.liquidusdt)
        Me.Panel5.Controls.Add(Me.liquideths)
        Me.Panel5.Controls.Add(Me.liquidsats)
        Me.Panel5.Controls.Add(Me.Label22)
        Me.Panel5.Controls.Add(Me.Label23)
        Me.Panel5.Controls.Add(Me.Label24)
        Me.Panel5.Controls.Add(Me.Label29)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel5.Location = New System.Drawing.Point(355, 509)
        Me.Panel5.Margin = New System.Windows.Forms.Padding(0, 3, 3, 3)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(821, 94)
        Me.Panel5.TabIndex = 49
        '
        'liquidvol
        '
        Me.liquidvol.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.liquidvol.AutoSize = True
        Me.liquidvol.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.liquidvol.Location = New System.Drawing.Point(648, 54)
        Me.liquidvol.Name = "liquidvol"
        Me.liquidvol.Size = New System.Drawing.Size(117, 20)
        Me.liquidvol.TabIndex = 7
        Me.liquidvol.Text = "000000000000"
        '
        'liquidusdt
        '
        Me.liquidusdt.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.liquidusdt.AutoSize = True
        Me.liquidusdt.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.liquidusdt.Location = New System.Drawing.Point(442, 54)
        Me.liquidusdt.Name = "liquidusdt"
        Me.liquidusdt.Size = New System.Drawing.Size(81, 20)
        Me.liquidusdt.TabIndex = 6
        Me.liquidusdt.Text = "00000000"
        '
        'liquideths
        '
        Me.liquideths.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.liquideths.AutoSize = True
        Me.liquideths.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.liquideths.Location = New System.Drawing.Point(244, 54)
        Me.liquideths.Name = "liquideths"
        Me.liquideths.Size = New System.Drawing.Size(81, 20)
        Me.liquideths.TabIndex = 5
        Me.liquideths.Text = "00000000"
        '
        'liquidsats
        '
        Me.liquidsats.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.liquidsats.AutoSize = True
        Me.liquidsats.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.liquidsats.Location = New System.Drawing.Point(30, 54)
        Me.liquidsats.Name = "liquidsats"
        Me.liquidsats.Size = New System.Drawing.Size(81, 20)
        Me.liquidsats.TabIndex = 4
        Me.liquidsats.Text = "00000000"
        '
        'Label22
        '
        Me.Label22.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(648, 29)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(134, 20)
        Me.Label22.TabIndex = 3
        Me.Label22.Text = "VOLUME (BTC)"
        '
        'Label23
        '
        Me.Label23.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(442, 29)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(57, 20)
        Me.Label23.TabIndex = 2
        Me.Label23.Text = "USDT"
        '
        'Label24
        '
        Me.Label24.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(244, 29)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(53, 20)
        Me.Label24.TabIndex = 1
        Me.Label24.Text = "ETHs"
        '
        'Label29
        '
        Me.Label29.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(30, 29)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(55, 20)
        Me.Label29.TabIndex = 0
        Me.Label29.Text = "SATS"
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.SystemColors.Window
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel6.Controls.Add(Me.kucoinvol)
        Me.Panel6.Controls.Add(Me.kucoinusdt)
        Me.Panel6.Controls.Add(Me.kucoineths)
        Me.Panel6.Controls.Add(Me.kucoinsats)
        Me.Panel6.Controls.Add(Me.Label41)
        Me.Panel6.Controls.Add(Me.Label42)
        Me.Panel6.Controls.Add(Me.Label43)
        Me.Panel6.Controls.Add(Me.Label44)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel6.Location = New System.Drawing.Point(355, 408)
        Me.Panel6.Margin = New System.Windows.Forms.Padding(0, 3, 3, 3)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(821, 94)
        Me.Panel6.TabIndex = 48
        '
        'kucoinvol
        '
        Me.kucoinvol.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.kucoinvol.AutoSize = True
        Me.kucoinvol.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.kucoinvol.Location = New System.Drawing.Point(648, 54)
        Me.kucoinvol.Name = "kucoinvol"
        Me.kucoinvol.Size = New System.Drawing.Size(117, 20)
        Me.kucoinvol.TabIndex = 7
        Me.kucoinvol.Text = "000000000000"
        '
        'kucoinusdt
        '
        Me.kucoinusdt.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.kucoinusdt.AutoSize = True
        Me.kucoinusdt.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.kucoinusdt.Location = New System.Drawing.Point(442, 54)
        Me.kucoinusdt.Name = "kucoinusdt"
        Me.kucoinusdt.Size = New System.Drawing.Size(81, 20)
        Me.kucoinusdt.TabIndex = 6
        Me.kucoinusdt.Text = "00000000"
        '
        'kucoineths
        '
        Me.kucoineths.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.kucoineths.AutoSize = True
        Me.kucoineths.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.kucoineths.Location = New System.Drawing.Point(244, 54)
        Me.kucoineths.Name = "kucoineths"
        Me.kucoineths.Size = New System.Drawing.Size(81, 20)
        Me.kucoineths.TabIndex = 5
        Me.kucoineths.Text = "00000000"
        '
        'kucoinsats
        '
        Me.kucoinsats.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.kucoinsats.AutoSize = True
        Me.kucoinsats.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.kucoinsats.Location = New System.Drawing.Point(30, 54)
        Me.kucoinsats.Name = "kucoinsats"
        Me.kucoinsats.Size = New System.Drawing.Size(81, 20)
        Me.kucoinsats.TabIndex = 4
        Me.kucoinsats.Text = "00000000"
        '
        'Label41
        '
        Me.Label41.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.Location = New System.Drawing.Point(648, 29)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(134, 20)
        Me.Label41.TabIndex = 3
        Me.Label41.Text = "VOLUME (BTC)"
        '
        'Label42
        '
        Me.Label42.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.Location = New System.Drawing.Point(442, 29)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(57, 20)
        Me.Label42.TabIndex = 2
        Me.Label42.Text = "USDT"
        '
        'Label43
        '
        Me.Label43.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label43.AutoSize = True
        Me.Label43.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.Location = New System.Drawing.Point(244, 29)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(53, 20)
        Me.Label43.TabIndex = 1
        Me.Label43.Text = "ETHs"
        '
        'Label44
        '
        Me.Label44.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label44.AutoSize = True
        Me.Label44.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.Location = New System.Drawing.Point(30, 29)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(55, 20)
        Me.Label44.TabIndex = 0
        Me.Label44.Text = "SATS"
        '
        'PictureBox11
        '
        Me.PictureBox11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox11.Image = CType(resources.GetObject("PictureBox11.Image"), System.Drawing.Image)
        Me.PictureBox11.Location = New System.Drawing.Point(4, 610)
        Me.PictureBox11.Margin = New System.Windows.Forms.Padding(3, 3, 0, 3)
        Me.PictureBox11.Name = "PictureBox11"
        Me.PictureBox11.Size = New System.Drawing.Size(350, 94)
        Me.PictureBox11.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox11.TabIndex = 47
        Me.PictureBox11.TabStop = False
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.SystemColors.Window
        Me.Panel7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel7.Controls.Add(Me.sisvol)
        Me.Panel7.Controls.Add(Me.sisusdt)
        Me.Panel7.Controls.Add(Me.siseths)
        Me.Panel7.Controls.Add(Me.sissats)
        Me.Panel7.Controls.Add(Me.Label30)
        Me.Panel7.Controls.Add(Me.Label31)
        Me.Panel7.Controls.Add(Me.Label32)
        Me.Panel7.Controls.Add(Me.Label37)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel7.Location = New System.Drawing.Point(355, 610)
        Me.Panel7.Margin = New System.Windows.Forms.Padding(0, 3, 3, 3)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(821, 94)
        Me.Panel7.TabIndex = 46
        '
        'sisvol
        '
        Me.sisvol.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.sisvol.AutoSize = True
        Me.sisvol.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sisvol.Location = New System.Drawing.Point(648, 54)
        Me.sisvol.Name = "sisvol"
        Me.sisvol.Size = New System.Drawing.Size(117, 20)
        Me.sisvol.TabIndex = 7
        Me.sisvol.Text = "000000000000"
        '
        'sisusdt
        '
        Me.sisusdt.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.sisusdt.AutoSize = True
        Me.sisusdt.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sisusdt.Location = New System.Drawing.Point(442, 54)
        Me.sisusdt.Name = "sisusdt"
        Me.sisusdt.Size = New System.Drawing.Size(81, 20)
        Me.sisusdt.TabIndex = 6
        Me.sisusdt.Text = "00000000"
        '
        'siseths
        '
        Me.siseths.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.siseths.AutoSize = True
        Me.siseths.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.siseths.Location = New System.Drawing.Point(244, 54)
        Me.siseths.Name = "siseths"
        Me.siseths.Size = New System.Drawing.Size(81, 20)
        Me.siseths.TabIndex = 5
        Me.siseths.Text = "00000000"
        '
        'sissats
        '
        Me.sissats.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.sissats.AutoSize = True
        Me.sissats.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sissats.Location = New System.Drawing.Point(30, 54)
        Me.sissats.Name = "sissats"
        Me.sissats.Size = New System.Drawing.Size(81, 20)
        Me.sissats.TabIndex = 4
        Me.sissats.Text = "00000000"
        '
        'Label30
        '
        Me.Label30.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(648, 29)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(134, 20)
        Me.Label30.TabIndex = 3
        Me.Label30.Text = "VOLUME (BTC)"
        '
        'Label31
        '
        Me.Label31.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.Location = New System.Drawing.Point(442, 29)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(57, 20)
        Me.Label31.TabIndex = 2
        Me.Label31.Text = "USDT"
        '
        'Label32
        '
        Me.Label32.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(244, 29)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(53, 20)
        Me.Label32.TabIndex = 1
        Me.Label32.Text = "ETHs"
        '
        'Label37
        '
        Me.Label37.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.Location = New System.Drawing.Point(30, 29)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(55, 20)
        Me.Label37.TabIndex = 0
        Me.Label37.Text = "SATS"
        '
        'PictureBox13
        '
        Me.PictureBox13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox13.Image = CType(resources.GetObject("PictureBox13.Image"), System.Drawing.Image)
        Me.PictureBox13.InitialImage = CType(resources.GetObject("PictureBox13.InitialImage"), System.Drawing.Image)
        Me.PictureBox13.Location = New System.Drawing.Point(4, 509)
        Me.PictureBox13.Margin = New System.Windows.Forms.Padding(3, 3, 0, 3)
        Me.PictureBox13.Name = "PictureBox13"
        Me.PictureBox13.Size = New System.Drawing.Size(350, 94)
        Me.PictureBox13.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox13.TabIndex = 43
        Me.PictureBox13.TabStop = False
        '
        'PictureBox9
        '
        Me.PictureBox9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox9.Image = CType(resources.GetObject("PictureBox9.Image"), System.Drawing.Image)
        Me.PictureBox9.Location = New System.Drawing.Point(4, 408)
        Me.PictureBox9.Margin = New System.Windows.Forms.Padding(3, 3, 0, 3)
        Me.PictureBox9.Name = "PictureBox9"
        Me.PictureBox9.Size = New System.Drawing.Size(350, 94)
        Me.PictureBox9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox9.TabIndex = 42
        Me.PictureBox9.TabStop = False
        '
        'Panel9
        '
        Me.Panel9.BackColor = System.Drawing.SystemColors.Window
        Me.Panel9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel9.Controls.Add(Me.ogrevol)
        Me.Panel9.Controls.Add(Me.ogreusdt)
        Me.Panel9.Controls.Add(Me.ogreeths)
        Me.Panel9.Controls.Add(Me.ogresats)
        Me.Panel9.Controls.Add(Me.Label14)
        Me.Panel9.Controls.Add(Me.Label15)
        Me.Panel9.Controls.Add(Me.Label16)
        Me.Panel9.Controls.Add(Me.Label21)
        Me.Panel9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel9.Location = New System.Drawing.Point(355, 711)
        Me.Panel9.Margin = New System.Windows.Forms.Padding(0, 3, 3, 3)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(821, 94)
        Me.Panel9.TabIndex = 41
        '
        'ogrevol
        '
        Me.ogrevol.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.ogrevol.AutoSize = True
        Me.ogrevol.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ogrevol.Location = New System.Drawing.Point(648, 54)
        Me.ogrevol.Name = "ogrevol"
        Me.ogrevol.Size = New System.Drawing.Size(117, 20)
        Me.ogrevol.TabIndex = 7
        Me.ogrevol.Text = "000000000000"
        '
        'ogreusdt
        '
        Me.ogreusdt.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.ogreusdt.AutoSize = True
        Me.ogreusdt.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ogreusdt.Location = New System.Drawing.Point(442, 54)
        Me.ogreusdt.Name = "ogreusdt"
        Me.ogreusdt.Size = New System.Drawing.Size(81, 20)
        Me.ogreusdt.TabIndex = 6
        Me.ogreusdt.Text = "00000000"
        '
        'ogreeths
        '
        Me.ogreeths.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.ogreeths.AutoSize = True
        Me.ogreeths.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ogreeths.Location = New System.Drawing.Point(244, 54)
        Me.ogreeths.Name = "ogreeths"
        Me.ogreeths.Size = New System.Drawing.Size(81, 20)
        Me.ogreeths.TabIndex = 5
        Me.ogreeths.Text = "00000000"
        '
        'ogresats
        '
        Me.ogresats.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.ogresats.AutoSize = True
        Me.ogresats.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ogresats.Location = New System.Drawing.Point(30, 54)
        Me.ogresats.Name = "ogresats"
        Me.ogresats.Size = New System.Drawing.Size(81, 20)
        Me.ogresats.TabIndex = 4
        Me.ogresats.Text = "00000000"
        '
        'Label14
        '
        Me.Label14.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(648, 29)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(134, 20)
        Me.Label14.TabIndex = 3
        Me.Label14.Text = "VOLUME (BTC)"
        '
        'Label15
        '
        Me.Label15.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(442, 29)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(57, 20)
        Me.Label15.TabIndex = 2
        Me.Label15.Text = "USDT"
        '
        'Label16
        '
        Me.Label16.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(244, 29)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(53, 20)
        Me.Label16.TabIndex = 1
        Me.Label16.Text = "ETHs"
        '
        'Label21
        '
        Me.Label21.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(30, 29)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(55, 20)
        Me.Label21.TabIndex = 0
        Me.Label21.Text = "SATS"
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.SystemColors.Window
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.Label5)
        Me.Panel4.Controls.Add(Me.huobivol)
        Me.Panel4.Controls.Add(Me.huobiusdt)
        Me.Panel4.Controls.Add(Me.huobieths)
        Me.Panel4.Controls.Add(Me.huobisats)
        Me.Panel4.Controls.Add(Me.Label25)
        Me.Panel4.Controls.Add(Me.Label26)
        Me.Panel4.Controls.Add(Me.Label27)
        Me.Panel4.Controls.Add(Me.Label28)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(355, 307)
        Me.Panel4.Margin = New System.Windows.Forms.Padding(0, 3, 3, 3)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(821, 94)
        Me.Panel4.TabIndex = 24
        '
        'Label5
        '
        Me.Label5.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.OrangeRed
        Me.Label5.Location = New System.Drawing.Point(29, 6)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(356, 20)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "LIVE DATA NOT CURRENTLY AVAILABLE"
        '
        'huobivol
        '
        Me.huobivol.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.huobivol.AutoSize = True
        Me.huobivol.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.huobivol.Location = New System.Drawing.Point(648, 54)
        Me.huobivol.Name = "huobivol"
        Me.huobivol.Size = New System.Drawing.Size(117, 20)
        Me.huobivol.TabIndex = 7
        Me.huobivol.Text = "000000000000"
        '
        'huobiusdt
        '
        Me.huobiusdt.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.huobiusdt.AutoSize = True
        Me.huobiusdt.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.huobiusdt.Location = New System.Drawing.Point(442, 54)
        Me.huobiusdt.Name = "huobiusdt"
        Me.huobiusdt.Size = New System.Drawing.Size(81, 20)
        Me.huobiusdt.TabIndex = 6
        Me.huobiusdt.Text = "00000000"
        '
        'huobieths
        '
        Me.huobieths.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.huobieths.AutoSize = True
        Me.huobieths.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.huobieths.Location = New System.Drawing.Point(244, 54)
        Me.huobieths.Name = "huobieths"
        Me.huobieths.Size = New System.Drawing.Size(81, 20)
        Me.huobieths.TabIndex = 5
        Me.huobieths.Text = "00000000"
        '
        'huobisats
        '
        Me.huobisats.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.huobisats.AutoSize = True
        Me.huobisats.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.huobisats.Location = New System.Drawing.Point(30, 54)
        Me.huobisats.Name = "huobisats"
        Me.huobisats.Size = New System.Drawing.Size(81, 20)
        Me.huobisats.TabIndex = 4
        Me.huobisats.Text = "00000000"
        '
        'Label25
        '
        Me.Label25.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(648, 29)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(134, 20)
        Me.Label25.TabIndex = 3
        Me.Label25.Text = "VOLUME (BTC)"
        '
        'Label26
        '
        Me.Label26.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(442, 29)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(57, 20)
        Me.Label26.TabIndex = 2
        Me.Label26.Text = "USDT"
        '
        'Label27
        '
        Me.Label27.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(244, 29)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(53, 20)
        Me.Label27.TabIndex = 1
        Me.Label27.Text = "ETHs"
        '
        'Label28
        '
        Me.Label28.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(30, 29)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(55, 20)
        Me.Label28.TabIndex = 0
        Me.Label28.Text = "SATS"
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.SystemColors.Window
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.hitbtcvol)
        Me.Panel3.Controls.Add(Me.hitbtcusdt)
        Me.Panel3.Controls.Add(Me.hitbtceths)
        Me.Panel3.Controls.Add(Me.hitbtcsats)
        Me.Panel3.Controls.Add(Me.Label17)
        Me.Panel3.Controls.Add(Me.Label18)
        Me.Panel3.Controls.Add(Me.Label19)
        Me.Panel3.Controls.Add(Me.Label20)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(355, 206)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(0, 3, 3, 3)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(821, 94)
        Me.Panel3.TabIndex = 23
        '
        'hitbtcvol
        '
        Me.hitbtcvol.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.hitbtcvol.AutoSize = True
        Me.hitbtcvol.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hitbtcvol.Location = New System.Drawing.Point(648, 54)
        Me.hitbtcvol.Name = "hitbtcvol"
        Me.hitbtcvol.Size = New System.Drawing.Size(117, 20)
        Me.hitbtcvol.TabIndex = 7
        Me.hitbtcvol.Text = "000000000000"
        '
        'hitbtcusdt
        '
        Me.hitbtcusdt.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.hitbtcusdt.AutoSize = True
        Me.hitbtcusdt.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hitbtcusdt.Location = New System.Drawing.Point(442, 54)
        Me.hitbtcusdt.Name = "hitbtcusdt"
        Me.hitbtcusdt.Size = New System.Drawing.Size(81, 20)
        Me.hitbtcusdt.TabIndex = 6
        Me.hitbtcusdt.Text = "00000000"
        '
        'hitbtceths
        '
        Me.hitbtceths.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.hitbtceths.AutoSize = True
        Me.hitbtceths.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hitbtceths.Location = New System.Drawing.Point(244, 54)
        Me.hitbtceths.Name = "hitbtceths"
        Me.hitbtceths.Size = New System.Drawing.Size(81, 20)
        Me.hitbtceths.TabIndex = 5
        Me.hitbtceths.Text = "00000000"
        '
        'hitbtcsats
        '
        Me.hitbtcsats.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.hitbtcsats.AutoSize = True
        Me.hitbtcsats.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hitbtcsats.Location = New System.Drawing.Point(30, 54)
        Me.hitbtcsats.Name = "hitbtcsats"
        Me.hitbtcsats.Size = New System.Drawing.Size(81, 20)
        Me.hitbtcsats.TabIndex = 4
        Me.hitbtcsats.Text = "00000000"
        '
        'Label17
        '
        Me.Label17.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(648, 29)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(134, 20)
        Me.Label17.TabIndex = 3
        Me.Label17.Text = "VOLUME (BTC)"
        '
        'Label18
        '
        Me.Label18.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(442, 29)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(57, 20)
        Me.Label18.TabIndex = 2
        Me.Label18.Text = "USDT"
        '
        'Label19
        '
        Me.Label19.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(244, 29)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(53, 20)
        Me.Label19.TabIndex = 1
        Me.Label19.Text = "ETHs"
        '
        'Label20
        '
        Me.Label20.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(30, 29)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(55, 20)
        Me.Label20.TabIndex = 0
        Me.Label20.Text = "SATS"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.SystemColors.Window
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.cryptopiavol)
        Me.Panel2.Controls.Add(Me.cryptopiausdt)
        Me.Panel2.Controls.Add(Me.cryptopiaeths)
        Me.Panel2.Controls.Add(Me.cryptopiasats)
        Me.Panel2.Controls.Add(Me.Label9)
        Me.Panel2.Controls.Add(Me.Label10)
        Me.Panel2.Controls.Add(Me.Label11)
        Me.Panel2.Controls.Add(Me.Label12)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(355, 105)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(0, 3, 3, 3)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(821, 94)
        Me.Panel2.TabIndex = 22
        '
        'cryptopiavol
        '
        Me.cryptopiavol.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.cryptopiavol.AutoSize = True
        Me.cryptopiavol.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cryptopiavol.Location = New System.Drawing.Point(648, 54)
        Me.cryptopiavol.Name = "cryptopiavol"
        Me.cryptopiavol.Size = New System.Drawing.Size(117, 20)
        Me.cryptopiavol.TabIndex = 7
        Me.cryptopiavol.Text = "000000000000"
        '
        'cryptopiausdt
        '
        Me.cryptopiausdt.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.cryptopiausdt.AutoSize = True
        Me.cryptopiausdt.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cryptopiausdt.Location = New System.Drawing.Point(442, 54)
        Me.cryptopiausdt.Name = "cryptopiausdt"
        Me.cryptopiausdt.Size = New System.Drawing.Size(81, 20)
        Me.cryptopiausdt.TabIndex = 6
        Me.cryptopiausdt.Text = "00000000"
        '
        'cryptopiaeths
        '
        Me.cryptopiaeths.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.cryptopiaeths.AutoSize = True
        Me.cryptopiaeths.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cryptopiaeths.Location = New System.Drawing.Point(244, 54)
        Me.cryptopiaeths.Name = "cryptopiaeths"
        Me.cryptopiaeths.Size = New System.Drawing.Size(81, 20)
        Me.cryptopiaeths.TabIndex = 5
        Me.cryptopiaeths.Text = "00000000"
        '
        'cryptopiasats
        '
        Me.cryptopiasats.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.cryptopiasats.AutoSize = True
        Me.cryptopiasats.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cryptopiasats.Location = New System.Drawing.Point(30, 54)
        Me.cryptopiasats.Name = "cryptopiasats"
        Me.cryptopiasats.Size = New System.Drawing.Size(81, 20)
        Me.cryptopiasats.TabIndex = 4
        Me.cryptopiasats.Text = "00000000"
        '
        'Label9
        '
        Me.Label9.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(648, 29)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(134, 20)
        Me.Label9.TabIndex = 3
        Me.Label9.Text = "VOLUME (BTC)"
        '
        'Label10
        '
        Me.Label10.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(442, 29)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(57, 20)
        Me.Label10.TabIndex = 2
        Me.Label10.Text = "USDT"
        '
        'Label11
        '
        Me.Label11.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(244, 29)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(53, 20)
        Me.Label11.TabIndex = 1
        Me.Label11.Text = "ETHs"
        '
        'Label12
        '
        Me.Label12.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(30, 29)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(55, 20)
        Me.Label12.TabIndex = 0
        Me.Label12.Text = "SATS"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.Window
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.coinbenevol)
        Me.Panel1.Controls.Add(Me.coinbeneusdt)
        Me.Panel1.Controls.Add(Me.coinbeneeths)
        Me.Panel1.Controls.Add(Me.coinbenesats)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(355, 4)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(0, 3, 3, 3)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(821, 94)
        Me.Panel1.TabIndex = 21
        '
        'coinbenevol
        '
        Me.coinbenevol.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.coinbenevol.AutoSize = True
        Me.coinbenevol.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.coinbenevol.Location = New System.Drawing.Point(648, 54)
        Me.coinbenevol.Name = "coinbenevol"
        Me.coinbenevol.Size = New System.Drawing.Size(117, 20)
        Me.coinbenevol.TabIndex = 7
        Me.coinbenevol.Text = "000000000000"
        '
        'coinbeneusdt
        '
        Me.coinbeneusdt.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.coinbeneusdt.AutoSize = True
        Me.coinbeneusdt.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.coinbeneusdt.Location = New System.Drawing.Point(442, 54)
        Me.coinbeneusdt.Name = "coinbeneusdt"
        Me.coinbeneusdt.Size = New System.Drawing.Size(81, 20)
        Me.coinbeneusdt.TabIndex = 6
        Me.coinbeneusdt.Text = "00000000"
        '
        'coinbeneeths
        '
        Me.coinbeneeths.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.coinbeneeths.AutoSize = True
        Me.coinbeneeths.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.coinbeneeths.Location = New System.Drawing.Point(244, 54)
        Me.coinbeneeths.Name = "coinbeneeths"
        Me.coinbeneeths.Size = New System.Drawing.Size(81, 20)
        Me.coinbeneeths.TabIndex = 5
        Me.coinbeneeths.Text = "00000000"
        '
        'coinbenesats
        '
        Me.coinbenesats.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.coinbenesats.AutoSize = True
        Me.coinbenesats.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.coinbenesats.Location = New System.Drawing.Point(30, 54)
        Me.coinbenesats.Name = "coinbenesats"
        Me.coinbenesats.Size = New System.Drawing.Size(81, 20)
        Me.coinbenesats.TabIndex = 4
        Me.coinbenesats.Text = "00000000"
        '
        'Label4
        '
        Me.Label4.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(648, 29)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(134, 20)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "VOLUME (BTC)"
        '
        'Label3
        '
        Me.Label3.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(442, 29)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(57, 20)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "USDT"
        '
        'Label2
        '
        Me.Label2.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(244, 29)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(53, 20)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "ETHs"
        '
        'Label1
        '
        Me.Label1.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(30, 29)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(55, 20)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "SATS"
        '
        'Timer1
        '
        '
        'prices_exchanges
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(1184, 784)
        Me.ControlBox = False
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "prices_exchanges"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel1.ResumeLayout(False)
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        CType(Me.PictureBox13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents PictureBox7 As PictureBox
    Friend WithEvents PictureBox3 As PictureBox
    Friend WithEvents PictureBox5 As PictureBox
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Label4 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents coinbenevol As Label
    Friend WithEvents coinbeneusdt As Label
    Friend WithEvents coinbeneeths As Label
    Friend WithEvents coinbenesats As Label
    Friend WithEvents Panel4 As Panel
    Friend WithEvents huobivol As Label
    Friend WithEvents huobiusdt As Label
    Friend WithEvents huobieths As Label
    Friend WithEvents huobisats As Label
    Friend WithEvents Label25 As Label
    Friend WithEvents Label26 As Label
    Friend WithEvents Label27 As Label
    Friend WithEvents Label28 As Label
    Friend WithEvents Panel3 As Panel
    Friend WithEvents hitbtcvol As Label
    Friend WithEvents hitbtcusdt As Label
    Friend WithEvents hitbtceths As Label
    Friend WithEvents hitbtcsats As Label
    Friend WithEvents Label17 As Label
    Friend WithEvents Label18 As Label
    Friend WithEvents Label19 As Label
    Friend WithEvents Label20 As Label
    Friend WithEvents Panel2 As Panel
    Friend WithEvents cryptopiavol As Label
    Friend WithEvents cryptopiausdt As Label
    Friend WithEvents cryptopiaeths As Label
    Friend WithEvents cryptopiasats As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents Timer1 As Timer
    Friend WithEvents Label5 As Label
    Friend WithEvents Panel5 As Panel
    Friend WithEvents liquidvol As Label
    Friend WithEvents liquidusdt As Label
    Friend WithEvents liquideths As Label
    Friend WithEvents liquidsats As Label
    Friend WithEvents Label22 As Label
    Friend WithEvents Label23 As Label
    Friend WithEvents Label24 As Label
    Friend WithEvents Label29 As Label
    Friend WithEvents Panel6 As Panel
    Friend WithEvents kucoinvol As Label
    Friend WithEvents kucoinusdt As Label
    Friend WithEvents kucoineths As Label
    Friend WithEvents kucoinsats As Label
    Friend WithEvents Label41 As Label
    Friend WithEvents Label42 As Label
    Friend WithEvents Label43 As Label
    Friend WithEvents Label44 As Label
    Friend WithEvents PictureBox11 As PictureBox
    Friend WithEvents Panel7 As Panel
    Friend WithEvents sisvol As Label
    Friend WithEvents sisusdt As Label
    Friend WithEvents siseths As Label
    Friend WithEvents sissats As Label
    Friend WithEvents Label30 As Label
    Friend WithEvents Label31 As Label
    Friend WithEvents Label32 As Label
    Friend WithEvents Label37 As Label
    Friend WithEvents PictureBox13 As PictureBox
    Friend WithEvents PictureBox9 As PictureBox
    Friend WithEvents Panel9 As Panel
    Friend WithEvents ogrevol As Label
    Friend WithEvents ogreusdt As Label
    Friend WithEvents ogreeths As Label
    Friend WithEvents ogresats As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents Label15 As Label
    Friend WithEvents Label16 As Label
    Friend WithEvents Label21 As Label
    Friend WithEvents PictureBox2 As PictureBox
End Class
