<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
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

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtBaseW = New CalcAR.NumberBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtBaseH = New CalcAR.NumberBox()
        Me.btnImport = New System.Windows.Forms.Button()
        Me.mnuImport = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mniFromClipboardImage = New System.Windows.Forms.ToolStripMenuItem()
        Me.mniFromDesktop = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.mniFromResult = New System.Windows.Forms.ToolStripMenuItem()
        Me.lblVer = New System.Windows.Forms.Label()
        Me.btnCalc = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtResultW = New CalcAR.NumberBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtResultH = New CalcAR.NumberBox()
        Me.btnClearBase = New System.Windows.Forms.Button()
        Me.btnClearResult = New System.Windows.Forms.Button()
        Me.tipMain = New System.Windows.Forms.ToolTip(Me.components)
        Me.picHelp = New System.Windows.Forms.PictureBox()
        Me.lblWarnW = New System.Windows.Forms.Label()
        Me.lblWarnH = New System.Windows.Forms.Label()
        Me.mnuImport.SuspendLayout()
        CType(Me.picHelp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(9, 51)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(48, 20)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "基準："
        '
        'txtBaseW
        '
        Me.txtBaseW.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtBaseW.Location = New System.Drawing.Point(63, 48)
        Me.txtBaseW.MaxLength = 5
        Me.txtBaseW.Name = "txtBaseW"
        Me.txtBaseW.Size = New System.Drawing.Size(55, 27)
        Me.txtBaseW.TabIndex = 1
        Me.txtBaseW.Value = Nothing
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(124, 51)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(19, 20)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "×"
        '
        'txtBaseH
        '
        Me.txtBaseH.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtBaseH.Location = New System.Drawing.Point(149, 48)
        Me.txtBaseH.MaxLength = 5
        Me.txtBaseH.Name = "txtBaseH"
        Me.txtBaseH.Size = New System.Drawing.Size(55, 27)
        Me.txtBaseH.TabIndex = 3
        Me.txtBaseH.Value = Nothing
        '
        'btnImport
        '
        Me.btnImport.Location = New System.Drawing.Point(210, 46)
        Me.btnImport.Name = "btnImport"
        Me.btnImport.Size = New System.Drawing.Size(130, 31)
        Me.btnImport.TabIndex = 4
        Me.btnImport.Text = "値の取込▼"
        Me.btnImport.UseVisualStyleBackColor = True
        '
        'mnuImport
        '
        Me.mnuImport.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.mnuImport.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mniFromClipboardImage, Me.mniFromDesktop, Me.ToolStripSeparator1, Me.mniFromResult})
        Me.mnuImport.Name = "ContextMenuStrip1"
        Me.mnuImport.Size = New System.Drawing.Size(364, 82)
        '
        'mniFromClipboardImage
        '
        Me.mniFromClipboardImage.Image = My.Resources.Resources.clipboard
        Me.mniFromClipboardImage.Name = "mniFromClipboardImage"
        Me.mniFromClipboardImage.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.I), System.Windows.Forms.Keys)
        Me.mniFromClipboardImage.Size = New System.Drawing.Size(363, 24)
        Me.mniFromClipboardImage.Text = "クリップボードの画像から取得(&I)"
        '
        'mniFromDesktop
        '
        Me.mniFromDesktop.Image = My.Resources.Resources.desktop
        Me.mniFromDesktop.Name = "mniFromDesktop"
        Me.mniFromDesktop.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D), System.Windows.Forms.Keys)
        Me.mniFromDesktop.Size = New System.Drawing.Size(363, 24)
        Me.mniFromDesktop.Text = "現在のデスクトップ領域サイズから取得"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(360, 6)
        '
        'mniFromResult
        '
        Me.mniFromResult.Name = "mniFromResult"
        Me.mniFromResult.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.R), System.Windows.Forms.Keys)
        Me.mniFromResult.Size = New System.Drawing.Size(363, 24)
        Me.mniFromResult.Text = "結果からコピー(&R)"
        '
        'lblVer
        '
        Me.lblVer.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblVer.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblVer.Location = New System.Drawing.Point(248, 9)
        Me.lblVer.Name = "lblVer"
        Me.lblVer.Size = New System.Drawing.Size(135, 20)
        Me.lblVer.TabIndex = 12
        Me.lblVer.Text = "ver.1.0.0"
        Me.lblVer.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.tipMain.SetToolTip(Me.lblVer, "作者Webサイト...")
        '
        'btnCalc
        '
        Me.btnCalc.Location = New System.Drawing.Point(210, 103)
        Me.btnCalc.Name = "btnCalc"
        Me.btnCalc.Size = New System.Drawing.Size(130, 31)
        Me.btnCalc.TabIndex = 10
        Me.btnCalc.Text = "計算実行"
        Me.btnCalc.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(9, 108)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(48, 20)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "結果："
        '
        'txtResultW
        '
        Me.txtResultW.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtResultW.Location = New System.Drawing.Point(63, 105)
        Me.txtResultW.MaxLength = 5
        Me.txtResultW.Name = "txtResultW"
        Me.txtResultW.Size = New System.Drawing.Size(55, 27)
        Me.txtResultW.TabIndex = 7
        Me.txtResultW.Value = Nothing
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(124, 108)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(19, 20)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "×"
        '
        'txtResultH
        '
        Me.txtResultH.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtResultH.Location = New System.Drawing.Point(149, 105)
        Me.txtResultH.MaxLength = 5
        Me.txtResultH.Name = "txtResultH"
        Me.txtResultH.Size = New System.Drawing.Size(55, 27)
        Me.txtResultH.TabIndex = 9
        Me.txtResultH.Value = Nothing
        '
        'btnClearBase
        '
        Me.btnClearBase.Location = New System.Drawing.Point(346, 46)
        Me.btnClearBase.Name = "btnClearBase"
        Me.btnClearBase.Size = New System.Drawing.Size(75, 31)
        Me.btnClearBase.TabIndex = 5
        Me.btnClearBase.Text = "クリア"
        Me.btnClearBase.UseVisualStyleBackColor = True
        '
        'btnClearResult
        '
        Me.btnClearResult.Location = New System.Drawing.Point(346, 103)
        Me.btnClearResult.Name = "btnClearResult"
        Me.btnClearResult.Size = New System.Drawing.Size(75, 31)
        Me.btnClearResult.TabIndex = 11
        Me.btnClearResult.Text = "クリア"
        Me.btnClearResult.UseVisualStyleBackColor = True
        '
        'picHelp
        '
        Me.picHelp.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picHelp.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picHelp.Image = My.Resources.Resources.help
        Me.picHelp.Location = New System.Drawing.Point(389, 2)
        Me.picHelp.Name = "picHelp"
        Me.picHelp.Size = New System.Drawing.Size(32, 32)
        Me.picHelp.TabIndex = 6
        Me.picHelp.TabStop = False
        Me.tipMain.SetToolTip(Me.picHelp, "ヘルプ")
        '
        'lblWarnW
        '
        Me.lblWarnW.AutoSize = True
        Me.lblWarnW.ForeColor = System.Drawing.Color.Red
        Me.lblWarnW.Location = New System.Drawing.Point(57, 135)
        Me.lblWarnW.Name = "lblWarnW"
        Me.lblWarnW.Size = New System.Drawing.Size(0, 20)
        Me.lblWarnW.TabIndex = 13
        '
        'lblWarnH
        '
        Me.lblWarnH.AutoSize = True
        Me.lblWarnH.ForeColor = System.Drawing.Color.Red
        Me.lblWarnH.Location = New System.Drawing.Point(143, 135)
        Me.lblWarnH.Name = "lblWarnH"
        Me.lblWarnH.Size = New System.Drawing.Size(0, 20)
        Me.lblWarnH.TabIndex = 14
        '
        'frmMain
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(433, 172)
        Me.Controls.Add(Me.lblWarnH)
        Me.Controls.Add(Me.lblWarnW)
        Me.Controls.Add(Me.btnClearResult)
        Me.Controls.Add(Me.btnClearBase)
        Me.Controls.Add(Me.txtResultH)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtResultW)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.btnCalc)
        Me.Controls.Add(Me.picHelp)
        Me.Controls.Add(Me.lblVer)
        Me.Controls.Add(Me.btnImport)
        Me.Controls.Add(Me.txtBaseH)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtBaseW)
        Me.Controls.Add(Me.Label1)
        Me.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmMain"
        Me.Text = "CalcAR"
        Me.mnuImport.ResumeLayout(False)
        CType(Me.picHelp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtBaseW As CalcAR.NumberBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtBaseH As CalcAR.NumberBox
    Friend WithEvents btnImport As System.Windows.Forms.Button
    Friend WithEvents mnuImport As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents mniFromClipboardImage As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lblVer As System.Windows.Forms.Label
    Friend WithEvents picHelp As System.Windows.Forms.PictureBox
    Friend WithEvents btnCalc As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtResultW As CalcAR.NumberBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtResultH As CalcAR.NumberBox
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mniFromResult As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnClearBase As System.Windows.Forms.Button
    Friend WithEvents btnClearResult As System.Windows.Forms.Button
    Friend WithEvents tipMain As System.Windows.Forms.ToolTip
    Friend WithEvents lblWarnW As System.Windows.Forms.Label
    Friend WithEvents lblWarnH As System.Windows.Forms.Label
    Friend WithEvents mniFromDesktop As System.Windows.Forms.ToolStripMenuItem

End Class
