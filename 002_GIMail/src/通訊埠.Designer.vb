<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class 通訊埠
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(通訊埠))
        Me.btn站號 = New System.Windows.Forms.Button()
        Me.btnExit = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btn讀取 = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cboCOM1 = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cboCOM2 = New System.Windows.Forms.ComboBox()
        Me.btnCOM1 = New System.Windows.Forms.Button()
        Me.btnCOM2 = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cboStation = New System.Windows.Forms.ComboBox()
        Me.SuspendLayout()
        '
        'btn站號
        '
        Me.btn站號.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn站號.Location = New System.Drawing.Point(155, 61)
        Me.btn站號.Name = "btn站號"
        Me.btn站號.Size = New System.Drawing.Size(48, 25)
        Me.btn站號.TabIndex = 5
        Me.btn站號.Text = "設定"
        Me.btn站號.UseVisualStyleBackColor = True
        '
        'btnExit
        '
        Me.btnExit.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExit.Location = New System.Drawing.Point(236, 164)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(62, 39)
        Me.btnExit.TabIndex = 0
        Me.btnExit.Text = "離 開"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(22, 66)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(40, 14)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "站號 :"
        '
        'btn讀取
        '
        Me.btn讀取.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn讀取.Location = New System.Drawing.Point(64, 164)
        Me.btn讀取.Name = "btn讀取"
        Me.btn讀取.Size = New System.Drawing.Size(85, 39)
        Me.btn讀取.TabIndex = 12
        Me.btn讀取.Text = "讀取控制器"
        Me.btn讀取.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(9, 97)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(53, 14)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "COM1 :"
        '
        'cboCOM1
        '
        Me.cboCOM1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCOM1.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboCOM1.FormattingEnabled = True
        Me.cboCOM1.ImeMode = System.Windows.Forms.ImeMode.[Off]
        Me.cboCOM1.Items.AddRange(New Object() {"1200", "2400", "4800", "9600", "19200", "38400", "57600", "115200", "300", "600"})
        Me.cboCOM1.Location = New System.Drawing.Point(64, 93)
        Me.cboCOM1.Name = "cboCOM1"
        Me.cboCOM1.Size = New System.Drawing.Size(85, 22)
        Me.cboCOM1.TabIndex = 7
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(9, 128)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(53, 14)
        Me.Label3.TabIndex = 9
        Me.Label3.Text = "COM2 :"
        '
        'cboCOM2
        '
        Me.cboCOM2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCOM2.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboCOM2.FormattingEnabled = True
        Me.cboCOM2.ImeMode = System.Windows.Forms.ImeMode.[Off]
        Me.cboCOM2.Items.AddRange(New Object() {"1200", "2400", "4800", "9600", "19200", "38400", "57600", "115200", "300", "600"})
        Me.cboCOM2.Location = New System.Drawing.Point(64, 124)
        Me.cboCOM2.Name = "cboCOM2"
        Me.cboCOM2.Size = New System.Drawing.Size(85, 22)
        Me.cboCOM2.TabIndex = 10
        '
        'btnCOM1
        '
        Me.btnCOM1.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCOM1.Location = New System.Drawing.Point(155, 92)
        Me.btnCOM1.Name = "btnCOM1"
        Me.btnCOM1.Size = New System.Drawing.Size(48, 25)
        Me.btnCOM1.TabIndex = 8
        Me.btnCOM1.Text = "設定"
        Me.btnCOM1.UseVisualStyleBackColor = True
        '
        'btnCOM2
        '
        Me.btnCOM2.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCOM2.Location = New System.Drawing.Point(155, 123)
        Me.btnCOM2.Name = "btnCOM2"
        Me.btnCOM2.Size = New System.Drawing.Size(48, 25)
        Me.btnCOM2.TabIndex = 11
        Me.btnCOM2.Text = "設定"
        Me.btnCOM2.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(8, 11)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(300, 14)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "請先將控制器 INIT* 與 GND 腳位短接，再開啟電源。"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(8, 31)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(261, 14)
        Me.Label5.TabIndex = 2
        Me.Label5.Text = "PC 端的通訊參數，請設為 115200, 8, N, 1。"
        '
        'cboStation
        '
        Me.cboStation.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboStation.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboStation.FormattingEnabled = True
        Me.cboStation.ImeMode = System.Windows.Forms.ImeMode.[Off]
        Me.cboStation.Location = New System.Drawing.Point(64, 62)
        Me.cboStation.Name = "cboStation"
        Me.cboStation.Size = New System.Drawing.Size(85, 22)
        Me.cboStation.TabIndex = 4
        '
        '通訊埠
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(310, 215)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.cboCOM2)
        Me.Controls.Add(Me.cboStation)
        Me.Controls.Add(Me.cboCOM1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.btn讀取)
        Me.Controls.Add(Me.btnCOM2)
        Me.Controls.Add(Me.btnCOM1)
        Me.Controls.Add(Me.btn站號)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "通訊埠"
        Me.Text = "控制器通訊埠"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btn站號 As System.Windows.Forms.Button
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btn讀取 As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cboCOM1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cboCOM2 As System.Windows.Forms.ComboBox
    Friend WithEvents btnCOM1 As System.Windows.Forms.Button
    Friend WithEvents btnCOM2 As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cboStation As System.Windows.Forms.ComboBox
End Class
