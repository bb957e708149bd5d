<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class 主畫面
    Inherits System.Windows.Forms.Form

    'Form 覆寫 Dispose 以清除元件清單。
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

    '為 Windows Form 設計工具的必要項
    Private components As System.ComponentModel.IContainer

    '注意: 以下為 Windows Form 設計工具所需的程序
    '可以使用 Windows Form 設計工具進行修改。
    '請不要使用程式碼編輯器進行修改。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(主畫面))
        Me.MenuStrip = New System.Windows.Forms.MenuStrip
        Me.Mem型號 = New System.Windows.Forms.ToolStripMenuItem
        Me.ItemModbus = New System.Windows.Forms.ToolStripMenuItem
        Me.ItemFX2N = New System.Windows.Forms.ToolStripMenuItem
        Me.Mem連線 = New System.Windows.Forms.ToolStripMenuItem
        Me.Mem控制器 = New System.Windows.Forms.ToolStripMenuItem
        Me.Item通訊埠 = New System.Windows.Forms.ToolStripMenuItem
        Me.ItemIP = New System.Windows.Forms.ToolStripMenuItem
        Me.Mem測試 = New System.Windows.Forms.ToolStripMenuItem
        Me.Item郵件伺服器 = New System.Windows.Forms.ToolStripMenuItem
        Me.Item傳送郵件 = New System.Windows.Forms.ToolStripMenuItem
        Me.HelpMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.Item內容 = New System.Windows.Forms.ToolStripMenuItem
        Me.Item關於 = New System.Windows.Forms.ToolStripMenuItem
        Me.Mem結束 = New System.Windows.Forms.ToolStripMenuItem
        Me.StatusStrip = New System.Windows.Forms.StatusStrip
        Me.Status = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.MenuStrip.SuspendLayout()
        Me.StatusStrip.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip
        '
        Me.MenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Mem型號, Me.Mem連線, Me.Mem控制器, Me.Mem測試, Me.HelpMenu, Me.Mem結束})
        Me.MenuStrip.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip.Name = "MenuStrip"
        Me.MenuStrip.Size = New System.Drawing.Size(792, 24)
        Me.MenuStrip.TabIndex = 0
        Me.MenuStrip.Text = "MenuStrip"
        '
        'Mem型號
        '
        Me.Mem型號.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ItemModbus, Me.ItemFX2N})
        Me.Mem型號.Image = CType(resources.GetObject("Mem型號.Image"), System.Drawing.Image)
        Me.Mem型號.ImageTransparentColor = System.Drawing.SystemColors.ActiveBorder
        Me.Mem型號.Name = "Mem型號"
        Me.Mem型號.Size = New System.Drawing.Size(57, 20)
        Me.Mem型號.Text = "型號"
        '
        'ItemModbus
        '
        Me.ItemModbus.Checked = True
        Me.ItemModbus.CheckOnClick = True
        Me.ItemModbus.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ItemModbus.Name = "ItemModbus"
        Me.ItemModbus.Size = New System.Drawing.Size(108, 22)
        Me.ItemModbus.Text = "Modbus"
        '
        'ItemFX2N
        '
        Me.ItemFX2N.CheckOnClick = True
        Me.ItemFX2N.Enabled = False
        Me.ItemFX2N.Name = "ItemFX2N"
        Me.ItemFX2N.Size = New System.Drawing.Size(108, 22)
        Me.ItemFX2N.Text = "FX2N"
        '
        'Mem連線
        '
        Me.Mem連線.Image = CType(resources.GetObject("Mem連線.Image"), System.Drawing.Image)
        Me.Mem連線.Name = "Mem連線"
        Me.Mem連線.Size = New System.Drawing.Size(57, 20)
        Me.Mem連線.Text = "連線"
        '
        'Mem控制器
        '
        Me.Mem控制器.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Item通訊埠, Me.ItemIP})
        Me.Mem控制器.Image = CType(resources.GetObject("Mem控制器.Image"), System.Drawing.Image)
        Me.Mem控制器.Name = "Mem控制器"
        Me.Mem控制器.Size = New System.Drawing.Size(69, 20)
        Me.Mem控制器.Text = "控制器"
        '
        'Item通訊埠
        '
        Me.Item通訊埠.Image = CType(resources.GetObject("Item通訊埠.Image"), System.Drawing.Image)
        Me.Item通訊埠.Name = "Item通訊埠"
        Me.Item通訊埠.Size = New System.Drawing.Size(107, 22)
        Me.Item通訊埠.Text = "通訊埠"
        '
        'ItemIP
        '
        Me.ItemIP.Image = CType(resources.GetObject("ItemIP.Image"), System.Drawing.Image)
        Me.ItemIP.ImageTransparentColor = System.Drawing.Color.Black
        Me.ItemIP.Name = "ItemIP"
        Me.ItemIP.Size = New System.Drawing.Size(107, 22)
        Me.ItemIP.Text = "IP 位址"
        '
        'Mem測試
        '
        Me.Mem測試.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Item郵件伺服器, Me.Item傳送郵件})
        Me.Mem測試.Image = CType(resources.GetObject("Mem測試.Image"), System.Drawing.Image)
        Me.Mem測試.Name = "Mem測試"
        Me.Mem測試.Size = New System.Drawing.Size(57, 20)
        Me.Mem測試.Text = "測試"
        '
        'Item郵件伺服器
        '
        Me.Item郵件伺服器.Image = CType(resources.GetObject("Item郵件伺服器.Image"), System.Drawing.Image)
        Me.Item郵件伺服器.Name = "Item郵件伺服器"
        Me.Item郵件伺服器.Size = New System.Drawing.Size(152, 22)
        Me.Item郵件伺服器.Text = "郵件伺服器"
        '
        'Item傳送郵件
        '
        Me.Item傳送郵件.Enabled = False
        Me.Item傳送郵件.Image = CType(resources.GetObject("Item傳送郵件.Image"), System.Drawing.Image)
        Me.Item傳送郵件.Name = "Item傳送郵件"
        Me.Item傳送郵件.Size = New System.Drawing.Size(152, 22)
        Me.Item傳送郵件.Text = "傳送郵件"
        '
        'HelpMenu
        '
        Me.HelpMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Item內容, Me.Item關於})
        Me.HelpMenu.Image = CType(resources.GetObject("HelpMenu.Image"), System.Drawing.Image)
        Me.HelpMenu.Name = "HelpMenu"
        Me.HelpMenu.Size = New System.Drawing.Size(57, 20)
        Me.HelpMenu.Text = "說明"
        '
        'Item內容
        '
        Me.Item內容.Image = CType(resources.GetObject("Item內容.Image"), System.Drawing.Image)
        Me.Item內容.Name = "Item內容"
        Me.Item內容.Size = New System.Drawing.Size(152, 22)
        Me.Item內容.Text = "內容"
        '
        'Item關於
        '
        Me.Item關於.Image = CType(resources.GetObject("Item關於.Image"), System.Drawing.Image)
        Me.Item關於.Name = "Item關於"
        Me.Item關於.Size = New System.Drawing.Size(152, 22)
        Me.Item關於.Text = "關於"
        '
        'Mem結束
        '
        Me.Mem結束.Image = CType(resources.GetObject("Mem結束.Image"), System.Drawing.Image)
        Me.Mem結束.Name = "Mem結束"
        Me.Mem結束.Size = New System.Drawing.Size(57, 20)
        Me.Mem結束.Text = "結束"
        '
        'StatusStrip
        '
        Me.StatusStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Status})
        Me.StatusStrip.Location = New System.Drawing.Point(0, 544)
        Me.StatusStrip.Name = "StatusStrip"
        Me.StatusStrip.Size = New System.Drawing.Size(792, 22)
        Me.StatusStrip.TabIndex = 1
        Me.StatusStrip.Text = "StatusStrip"
        '
        'Status
        '
        Me.Status.Name = "Status"
        Me.Status.Size = New System.Drawing.Size(29, 17)
        Me.Status.Text = "狀態"
        '
        '主畫面
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(792, 566)
        Me.Controls.Add(Me.MenuStrip)
        Me.Controls.Add(Me.StatusStrip)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.MainMenuStrip = Me.MenuStrip
        Me.Name = "主畫面"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "GARDETOR-Mail 工具軟體"
        Me.MenuStrip.ResumeLayout(False)
        Me.MenuStrip.PerformLayout()
        Me.StatusStrip.ResumeLayout(False)
        Me.StatusStrip.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Item內容 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Item關於 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents Status As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents StatusStrip As System.Windows.Forms.StatusStrip
    Friend WithEvents ItemModbus As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mem型號 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuStrip As System.Windows.Forms.MenuStrip
    Friend WithEvents Mem控制器 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ItemIP As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Item通訊埠 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mem連線 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ItemFX2N As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mem測試 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mem結束 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Item郵件伺服器 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Item傳送郵件 As System.Windows.Forms.ToolStripMenuItem
End Class
