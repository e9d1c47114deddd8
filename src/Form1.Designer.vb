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
        components = New System.ComponentModel.Container
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.PricesMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.ChartsMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.AlertsMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.HistoryMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.RequestMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.CurrencyMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.pagepanel = New System.Windows.Forms.Panel()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PricesMenu, Me.ChartsMenu, Me.AlertsMenu, Me.HistoryMenu, Me.RequestMenu, Me.CurrencyMenu, Me.HelpMenu})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1584, 24)
        Me.MenuStrip1.TabIndex = 0
        '
        'PricesMenu
        '
        Me.PricesMenu.Name = "PricesMenu"
        Me.PricesMenu.Text = "Exchange Prices"
        '
        'ChartsMenu
        '
        Me.ChartsMenu.Name = "ChartsMenu"
        Me.ChartsMenu.Text = "Charts"
        '
        'AlertsMenu
        '
        Me.AlertsMenu.Name = "AlertsMenu"
        Me.AlertsMenu.Text = "Price Alerts"
        '
        'HistoryMenu
        '
        Me.HistoryMenu.Name = "HistoryMenu"
        Me.HistoryMenu.Text = "Trade History"
        '
        'RequestMenu
        '
        Me.RequestMenu.Name = "RequestMenu"
        Me.RequestMenu.Text = "Request ETN"
        '
        'CurrencyMenu
        '
        Me.CurrencyMenu.Name = "CurrencyMenu"
        Me.CurrencyMenu.Text = "Local Currency"
        '
        'HelpMenu
        '
        Me.HelpMenu.Name = "HelpMenu"
        Me.HelpMenu.Text = "Help"
        '
        'pagepanel
        '
        Me.pagepanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pagepanel.Location = New System.Drawing.Point(0, 24)
        Me.pagepanel.Name = "pagepanel"
        Me.pagepanel.Size = New System.Drawing.Size(1584, 1007)
        Me.pagepanel.TabIndex = 1
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1584, 1031)
        Me.Controls.Add(Me.pagepanel)
        Me.Controls.Add(Me.MenuStrip1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Sparks"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Friend WithEvents MenuStrip1 As MenuStrip
    Friend WithEvents PricesMenu As ToolStripMenuItem
    Friend WithEvents ChartsMenu As ToolStripMenuItem
    Friend WithEvents AlertsMenu As ToolStripMenuItem
    Friend WithEvents HistoryMenu As ToolStripMenuItem
    Friend WithEvents RequestMenu As ToolStripMenuItem
    Friend WithEvents CurrencyMenu As ToolStripMenuItem
    Friend WithEvents HelpMenu As ToolStripMenuItem
    Friend WithEvents pagepanel As Panel
End Class
