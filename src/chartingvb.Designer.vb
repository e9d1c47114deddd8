<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class chartingvb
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
        Dim ChartArea2 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Title3 As System.Windows.Forms.DataVisualization.Charting.Title = New System.Windows.Forms.DataVisualization.Charting.Title()
        Dim Title4 As System.Windows.Forms.DataVisualization.Charting.Title = New System.Windows.Forms.DataVisualization.Charting.Title()
        Me.Chart1 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.t_3month = New System.Windows.Forms.CheckBox()
        Me.t_1year = New System.Windows.Forms.CheckBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.t_today = New System.Windows.Forms.CheckBox()
        Me.t_7day = New System.Windows.Forms.CheckBox()
        Me.t_1month = New System.Windows.Forms.CheckBox()
        Me.t_all = New System.Windows.Forms.CheckBox()
        Me.base_usd = New System.Windows.Forms.CheckBox()
        Me.base_eth = New System.Windows.Forms.CheckBox()
        Me.base_btc = New System.Windows.Forms.CheckBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.loadingpanel = New System.Windows.Forms.Panel()
        Me.loadinglabel = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.loadingpanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'Chart1
        '
        ChartArea2.AxisX.Enabled = System.Windows.Forms.DataVisualization.Charting.AxisEnabled.[True]
        ChartArea2.AxisX.Title = "Date"
        ChartArea2.AxisX.TitleFont = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold)
        ChartArea2.AxisY.Enabled = System.Windows.Forms.DataVisualization.Charting.AxisEnabled.[True]
        ChartArea2.AxisY.Title = "$USD"
        ChartArea2.AxisY.TitleFont = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold)
        ChartArea2.Name = "ChartArea1"
        Me.Chart1.ChartAreas.Add(ChartArea2)
        Me.Chart1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Chart1.Location = New System.Drawing.Point(233, 0)
        Me.Chart1.Name = "Chart1"
        Me.Chart1.Size = New System.Drawing.Size(1351, 1007)
        Me.Chart1.TabIndex = 0
        Me.Chart1.Text = "ETN: 7 Day"
        Title3.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!)
        Title3.Name = "Title1"
        Title3.Text = "ETN - USD"
        Title4.Alignment = System.Drawing.ContentAlignment.TopCenter
        Title4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Title4.Name = "Title2"
        Title4.Position.Auto = False
        Title4.Position.Height = 2.125726!
        Title4.Position.Width = 94.0!
        Title4.Position.X = 3.0!
        Title4.Position.Y = 6.834302!
        Title4.Text = "Last 7 Days"
        Me.Chart1.Titles.Add(Title3)
        Me.Chart1.Titles.Add(Title4)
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
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.Window
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.t_3month)
        Me.Panel1.Controls.Add(Me.t_1year)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.Panel7)
        Me.Panel1.Controls.Add(Me.Panel6)
        Me.Panel1.Controls.Add(Me.t_today)
        Me.Panel1.Controls.Add(Me.t_7day)
        Me.Panel1.Controls.Add(Me.t_1month)
        Me.Panel1.Controls.Add(Me.t_all)
        Me.Panel1.Controls.Add(Me.base_usd)
        Me.Panel1.Controls.Add(Me.base_eth)
        Me.Panel1.Controls.Add(Me.base_btc)
        Me.Panel1.Controls.Add(Me.Label34)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(233, 1007)
        Me.Panel1.TabIndex = 1
        '
        't_3month
        '
        Me.t_3month.AutoSize = True
        Me.t_3month.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t_3month.Location = New System.Drawing.Point(59, 284)
        Me.t_3month.Name = "t_3month"
        Me.t_3month.Size = New System.Drawing.Size(94, 24)
        Me.t_3month.TabIndex = 24
        Me.t_3month.Text = "3 Months"
        Me.t_3month.UseVisualStyleBackColor = True
        '
        't_1year
        '
        Me.t_1year.AutoSize = True
        Me.t_1year.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t_1year.Location = New System.Drawing.Point(59, 254)
        Me.t_1year.Name = "t_1year"
        Me.t_1year.Size = New System.Drawing.Size(75, 24)
        Me.t_1year.TabIndex = 23
        Me.t_1year.Text = "1 Year"
        Me.t_1year.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(55, 201)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(108, 20)
        Me.Label1.TabIndex = 22
        Me.Label1.Text = "Time Period:"
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel7.Location = New System.Drawing.Point(221, 0)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(10, 1005)
        Me.Panel7.TabIndex = 14
        '
        't_today
        '
        Me.t_today.AutoSize = True
        Me.t_today.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t_today.Location = New System.Drawing.Point(59, 378)
        Me.t_today.Name = "t_today"
        Me.t_today.Size = New System.Drawing.Size(124, 24)
        Me.t_today.TabIndex = 9
        Me.t_today.Text = "Today: Hourly"
        Me.t_today.UseVisualStyleBackColor = True
        '
        't_7day
        '
        Me.t_7day.AutoSize = True
        Me.t_7day.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t_7day.Location = New System.Drawing.Point(60, 346)
        Me.t_7day.Name = "t_7day"
        Me.t_7day.Size = New System.Drawing.Size(77, 24)
        Me.t_7day.TabIndex = 8
        Me.t_7day.Text = "7 Days"
        Me.t_7day.UseVisualStyleBackColor = True
        '
        't_1month
        '
        Me.t_1month.AutoSize = True
        Me.t_1month.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t_1month.Location = New System.Drawing.Point(59, 316)
        Me.t_1month.Name = "t_1month"
        Me.t_1month.Size = New System.Drawing.Size(86, 24)
        Me.t_1month.TabIndex = 7
        Me.t_1month.Text = "1 Month"
        Me.t_1month.UseVisualStyleBackColor = True
        '
        't_all
        '
        Me.t_all.AutoSize = True
        Me.t_all.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t_all.Location = New System.Drawing.Point(60, 224)
        Me.t_all.Name = "t_all"
        Me.t_all.Size = New System.Drawing.Size(98, 24)
        Me.t_all.TabIndex = 6
        Me.t_all.Text = "All History"
        Me.t_all.UseVisualStyleBackColor = True
        '
        'base_usd
        '
        Me.base_usd.AutoSize = True
        Me.base_usd.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.base_usd.Location = New System.Drawing.Point(60, 141)
        Me.base_usd.Name = "base_usd"
        Me.base_usd.Size = New System.Drawing.Size(63, 24)
        Me.base_usd.TabIndex = 5
        Me.base_usd.Text = "USD"
        Me.base_usd.UseVisualStyleBackColor = True
        '
        'base_eth
        '
        Me.base_eth.AutoSize = True
        Me.base_eth.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.base_eth.Location = New System.Drawing.Point(60, 111)
        Me.base_eth.Name = "base_eth"
        Me.base_eth.Size = New System.Drawing.Size(60, 24)
        Me.base_eth.TabIndex = 4
        Me.base_eth.Text = "ETH"
        Me.base_eth.UseVisualStyleBackColor = True
        '
        'base_btc
        '
        Me.base_btc.AutoSize = True
        Me.base_btc.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.base_btc.Location = New System.Drawing.Point(59, 82)
        Me.base_btc.Name = "base_btc"
        Me.base_btc.Size = New System.Drawing.Size(59, 24)
        Me.base_btc.TabIndex = 3
        Me.base_btc.Text = "BTC"
        Me.base_btc.UseVisualStyleBackColor = True
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.Location = New System.Drawing.Point(56, 59)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(131, 20)
        Me.Label34.TabIndex = 1
        Me.Label34.Text = "Base Currency:"
        '
        'loadingpanel
        '
        Me.loadingpanel.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.loadingpanel.Controls.Add(Me.loadinglabel)
        Me.loadingpanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.loadingpanel.Location = New System.Drawing.Point(233, 0)
        Me.loadingpanel.Name = "loadingpanel"
        Me.loadingpanel.Size = New System.Drawing.Size(1351, 1007)
        Me.loadingpanel.TabIndex = 2
        '
        'loadinglabel
        '
        Me.loadinglabel.AutoSize = True
        Me.loadinglabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 26.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.loadinglabel.Location = New System.Drawing.Point(555, 327)
        Me.loadinglabel.Name = "loadinglabel"
        Me.loadinglabel.Size = New System.Drawing.Size(367, 39)
        Me.loadinglabel.TabIndex = 0
        Me.loadinglabel.Text = "Fetching Graph Data..."
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(11, 8)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(204, 30)
        Me.Label6.TabIndex = 36
        Me.Label6.Text = "Charts"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'chartingvb
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1584, 1007)
        Me.Controls.Add(Me.loadingpanel)
        Me.Controls.Add(Me.Chart1)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "chartingvb"
        Me.Text = "Charts"
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.loadingpanel.ResumeLayout(False)
        Me.loadingpanel.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Chart1 As DataVisualization.Charting.Chart
    Friend WithEvents Panel6 As Panel
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Label1 As Label
    Friend WithEvents Panel7 As Panel
    Friend WithEvents t_today As CheckBox
    Friend WithEvents t_7day As CheckBox
    Friend WithEvents t_1month As CheckBox
    Friend WithEvents t_all As CheckBox
    Friend WithEvents base_usd As CheckBox
    Friend WithEvents base_eth As CheckBox
    Friend WithEvents base_btc As CheckBox
    Friend WithEvents Label34 As Label
    Friend WithEvents loadingpanel As Panel
    Friend WithEvents loadinglabel As Label
    Friend WithEvents t_3month As CheckBox
    Friend WithEvents t_1year As CheckBox
    Friend WithEvents Label6 As Label
End Class
