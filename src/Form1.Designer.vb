<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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
        Me.od = New System.Windows.Forms.OpenFileDialog
        Me.txAdr = New System.Windows.Forms.TextBox
        Me.pic = New System.Windows.Forms.PictureBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.cmSpr = New System.Windows.Forms.ComboBox
        Me.rdRock = New System.Windows.Forms.RadioButton
        Me.rdEnemy = New System.Windows.Forms.RadioButton
        Me.txPt1 = New System.Windows.Forms.TextBox
        Me.txPt2 = New System.Windows.Forms.TextBox
        Me.txPt3 = New System.Windows.Forms.TextBox
        Me.txPt4 = New System.Windows.Forms.TextBox
        Me.txPt5 = New System.Windows.Forms.TextBox
        Me.txPt6 = New System.Windows.Forms.TextBox
        Me.grPt = New System.Windows.Forms.GroupBox
        Me.txRAdrup = New System.Windows.Forms.TextBox
        Me.grRAdr = New System.Windows.Forms.GroupBox
        Me.txRAdrdw = New System.Windows.Forms.TextBox
        Me.grEAdr = New System.Windows.Forms.GroupBox
        Me.txEAdrup = New System.Windows.Forms.TextBox
        Me.txEAdrdw = New System.Windows.Forms.TextBox
        Me.grSAdr = New System.Windows.Forms.GroupBox
        Me.txSAdrup = New System.Windows.Forms.TextBox
        Me.txSAdrdw = New System.Windows.Forms.TextBox
        Me.pnPal = New System.Windows.Forms.Panel
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.TextBox3 = New System.Windows.Forms.TextBox
        Me.TextBox4 = New System.Windows.Forms.TextBox
        Me.TextBox5 = New System.Windows.Forms.TextBox
        Me.TextBox6 = New System.Windows.Forms.TextBox
        Me.TextBox7 = New System.Windows.Forms.TextBox
        Me.TextBox8 = New System.Windows.Forms.TextBox
        Me.TextBox9 = New System.Windows.Forms.TextBox
        Me.TextBox10 = New System.Windows.Forms.TextBox
        Me.TextBox11 = New System.Windows.Forms.TextBox
        Me.TextBox12 = New System.Windows.Forms.TextBox
        Me.TextBox13 = New System.Windows.Forms.TextBox
        Me.TextBox14 = New System.Windows.Forms.TextBox
        Me.TextBox15 = New System.Windows.Forms.TextBox
        Me.TextBox16 = New System.Windows.Forms.TextBox
        Me.txRPalAdr = New System.Windows.Forms.TextBox
        Me.btn_setDefault = New System.Windows.Forms.Button
        CType(Me.pic, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grPt.SuspendLayout()
        Me.grRAdr.SuspendLayout()
        Me.grEAdr.SuspendLayout()
        Me.grSAdr.SuspendLayout()
        Me.pnPal.SuspendLayout()
        Me.SuspendLayout()
        '
        'od
        '
        Me.od.FileName = "rockman2.nes"
        Me.od.Filter = "NES ファイル(*.nes)|*.nes"
        '
        'txAdr
        '
        Me.txAdr.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txAdr.Enabled = False
        Me.txAdr.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txAdr.Location = New System.Drawing.Point(12, 38)
        Me.txAdr.MaxLength = 2
        Me.txAdr.Name = "txAdr"
        Me.txAdr.Size = New System.Drawing.Size(105, 19)
        Me.txAdr.TabIndex = 2
        Me.txAdr.Text = "00"
        '
        'pic
        '
        Me.pic.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pic.BackColor = System.Drawing.SystemColors.Window
        Me.pic.Enabled = False
        Me.pic.Location = New System.Drawing.Point(12, 116)
        Me.pic.Name = "pic"
        Me.pic.Size = New System.Drawing.Size(330, 295)
        Me.pic.TabIndex = 1
        Me.pic.TabStop = False
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(247, 12)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(95, 23)
        Me.Button1.TabIndex = 1
        Me.Button1.Text = "開く"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'cmSpr
        '
        Me.cmSpr.Enabled = False
        Me.cmSpr.FormattingEnabled = True
        Me.cmSpr.Items.AddRange(New Object() {"シュリンク", "M-445", "クロウ", "タニッシー", "ケロッグ", "アンコウ", "リフト", "落下ブロック", "即死レーザー", "バットン", "ロビット", "フレンダー", "モンキング", "クック", "テリー", "チャンキーメーカー", "ピエロボット", "フライボーイ", "壊せる壁", "トゲプレス", "ブロッキー", "ネオメットール", "マタサブロウ", "ピピ", "カミナリゴロー", "ゴブリン", "プチゴブリン", "スプリンガー", "モール", "ショットマン", "スナイパーアーマー", "スナイパージョー", "スクワーム", "消える足場", "メカドラゴン", "ピコピコ君", "ブービームトラップ", "ビッグフィッシュ", "溶解液", "水しぶき", "ヒートマン", "エアーマン", "ウッドマン", "バブルマン", "クイックマン", "フラッシュマン", "メタルマン", "クラッシュマン", "アトミックファイヤー", "エアーシューター", "リーフシールド", "バブルリード", "クイックブーメラン", "タイムストッパー", "メタルブレード", "クラッシュボム", "アイテム1号", "アイテム2号", "アイテム3号", "ロックマン"})
        Me.cmSpr.Location = New System.Drawing.Point(12, 12)
        Me.cmSpr.MaxDropDownItems = 16
        Me.cmSpr.Name = "cmSpr"
        Me.cmSpr.Size = New System.Drawing.Size(229, 20)
        Me.cmSpr.TabIndex = 0
        '
        'rdRock
        '
        Me.rdRock.AutoSize = True
        Me.rdRock.Checked = True
        Me.rdRock.Location = New System.Drawing.Point(123, 39)
        Me.rdRock.Name = "rdRock"
        Me.rdRock.Size = New System.Drawing.Size(118, 16)
        Me.rdRock.TabIndex = 3
        Me.rdRock.TabStop = True
        Me.rdRock.Text = "岩男、武器、ボス類"
        Me.rdRock.UseVisualStyleBackColor = True
        '
        'rdEnemy
        '
        Me.rdEnemy.AutoSize = True
        Me.rdEnemy.Location = New System.Drawing.Point(247, 39)
        Me.rdEnemy.Name = "rdEnemy"
        Me.rdEnemy.Size = New System.Drawing.Size(65, 16)
        Me.rdEnemy.TabIndex = 4
        Me.rdEnemy.Text = "ザコ敵類"
        Me.rdEnemy.UseVisualStyleBackColor = True
        '
        'txPt1
        '
        Me.txPt1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txPt1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txPt1.Enabled = False
        Me.txPt1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txPt1.Location = New System.Drawing.Point(6, 20)
        Me.txPt1.MaxLength = 5
        Me.txPt1.Name = "txPt1"
        Me.txPt1.Size = New System.Drawing.Size(109, 19)
        Me.txPt1.TabIndex = 0
        Me.txPt1.Text = "00000"
        '
        'txPt2
        '
        Me.txPt2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txPt2.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txPt2.Enabled = False
        Me.txPt2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txPt2.Location = New System.Drawing.Point(6, 44)
        Me.txPt2.MaxLength = 5
        Me.txPt2.Name = "txPt2"
        Me.txPt2.Size = New System.Drawing.Size(109, 19)
        Me.txPt2.TabIndex = 1
        Me.txPt2.Text = "00000"
        '
        'txPt3
        '
        Me.txPt3.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txPt3.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txPt3.Enabled = False
        Me.txPt3.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txPt3.Location = New System.Drawing.Point(6, 69)
        Me.txPt3.MaxLength = 5
        Me.txPt3.Name = "txPt3"
        Me.txPt3.Size = New System.Drawing.Size(109, 19)
        Me.txPt3.TabIndex = 2
        Me.txPt3.Text = "00000"
        '
        'txPt4
        '
        Me.txPt4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txPt4.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txPt4.Enabled = False
        Me.txPt4.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txPt4.Location = New System.Drawing.Point(6, 94)
        Me.txPt4.MaxLength = 5
        Me.txPt4.Name = "txPt4"
        Me.txPt4.Size = New System.Drawing.Size(109, 19)
        Me.txPt4.TabIndex = 3
        Me.txPt4.Text = "00000"
        '
        'txPt5
        '
        Me.txPt5.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txPt5.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txPt5.Enabled = False
        Me.txPt5.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txPt5.Location = New System.Drawing.Point(6, 119)
        Me.txPt5.MaxLength = 5
        Me.txPt5.Name = "txPt5"
        Me.txPt5.Size = New System.Drawing.Size(109, 19)
        Me.txPt5.TabIndex = 4
        Me.txPt5.Text = "00000"
        '
        'txPt6
        '
        Me.txPt6.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txPt6.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txPt6.Enabled = False
        Me.txPt6.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txPt6.Location = New System.Drawing.Point(6, 144)
        Me.txPt6.MaxLength = 5
        Me.txPt6.Name = "txPt6"
        Me.txPt6.Size = New System.Drawing.Size(109, 19)
        Me.txPt6.TabIndex = 5
        Me.txPt6.Text = "00000"
        '
        'grPt
        '
        Me.grPt.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grPt.Controls.Add(Me.txPt1)
        Me.grPt.Controls.Add(Me.txPt2)
        Me.grPt.Controls.Add(Me.txPt3)
        Me.grPt.Controls.Add(Me.txPt4)
        Me.grPt.Controls.Add(Me.txPt5)
        Me.grPt.Controls.Add(Me.txPt6)
        Me.grPt.Location = New System.Drawing.Point(348, 12)
        Me.grPt.Name = "grPt"
        Me.grPt.Size = New System.Drawing.Size(121, 168)
        Me.grPt.TabIndex = 8
        Me.grPt.TabStop = False
        Me.grPt.Text = "ﾊﾟﾀｰﾝテーブル"
        '
        'txRAdrup
        '
        Me.txRAdrup.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txRAdrup.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txRAdrup.Enabled = False
        Me.txRAdrup.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txRAdrup.Location = New System.Drawing.Point(6, 18)
        Me.txRAdrup.MaxLength = 5
        Me.txRAdrup.Name = "txRAdrup"
        Me.txRAdrup.Size = New System.Drawing.Size(109, 19)
        Me.txRAdrup.TabIndex = 0
        Me.txRAdrup.Text = "28210"
        '
        'grRAdr
        '
        Me.grRAdr.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grRAdr.Controls.Add(Me.txRAdrup)
        Me.grRAdr.Controls.Add(Me.txRAdrdw)
        Me.grRAdr.Location = New System.Drawing.Point(348, 186)
        Me.grRAdr.Name = "grRAdr"
        Me.grRAdr.Size = New System.Drawing.Size(121, 70)
        Me.grRAdr.TabIndex = 9
        Me.grRAdr.TabStop = False
        Me.grRAdr.Text = "岩男ｱﾄﾞﾚｽﾃｰﾌﾞﾙ"
        '
        'txRAdrdw
        '
        Me.txRAdrdw.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txRAdrdw.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txRAdrdw.Enabled = False
        Me.txRAdrdw.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txRAdrdw.Location = New System.Drawing.Point(6, 43)
        Me.txRAdrdw.MaxLength = 5
        Me.txRAdrdw.Name = "txRAdrdw"
        Me.txRAdrdw.Size = New System.Drawing.Size(109, 19)
        Me.txRAdrdw.TabIndex = 1
        Me.txRAdrdw.Text = "28010"
        '
        'grEAdr
        '
        Me.grEAdr.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grEAdr.Controls.Add(Me.txEAdrup)
        Me.grEAdr.Controls.Add(Me.txEAdrdw)
        Me.grEAdr.Location = New System.Drawing.Point(348, 262)
        Me.grEAdr.Name = "grEAdr"
        Me.grEAdr.Size = New System.Drawing.Size(121, 70)
        Me.grEAdr.TabIndex = 10
        Me.grEAdr.TabStop = False
        Me.grEAdr.Text = "雑魚ｱﾄﾞﾚｽﾃｰﾌﾞﾙ"
        '
        'txEAdrup
        '
        Me.txEAdrup.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txEAdrup.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txEAdrup.Enabled = False
        Me.txEAdrup.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txEAdrup.Location = New System.Drawing.Point(6, 18)
        Me.txEAdrup.MaxLength = 5
        Me.txEAdrup.Name = "txEAdrup"
        Me.txEAdrup.Size = New System.Drawing.Size(109, 19)
        Me.txEAdrup.TabIndex = 0
        Me.txEAdrup.Text = "28310"
        '
        'txEAdrdw
        '
        Me.txEAdrdw.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txEAdrdw.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txEAdrdw.Enabled = False
        Me.txEAdrdw.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txEAdrdw.Location = New System.Drawing.Point(6, 43)
        Me.txEAdrdw.MaxLength = 5
        Me.txEAdrdw.Name = "txEAdrdw"
        Me.txEAdrdw.Size = New System.Drawing.Size(109, 19)
        Me.txEAdrdw.TabIndex = 1
        Me.txEAdrdw.Text = "28110"
        '
        'grSAdr
        '
        Me.grSAdr.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grSAdr.Controls.Add(Me.txSAdrup)
        Me.grSAdr.Controls.Add(Me.txSAdrdw)
        Me.grSAdr.Location = New System.Drawing.Point(348, 338)
        Me.grSAdr.Name = "grSAdr"
        Me.grSAdr.Size = New System.Drawing.Size(121, 73)
        Me.grSAdr.TabIndex = 11
        Me.grSAdr.TabStop = False
        Me.grSAdr.Text = "形ｱﾄﾞﾚｽﾃｰﾌﾞﾙ"
        '
        'txSAdrup
        '
        Me.txSAdrup.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txSAdrup.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txSAdrup.Enabled = False
        Me.txSAdrup.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txSAdrup.Location = New System.Drawing.Point(6, 18)
        Me.txSAdrup.MaxLength = 5
        Me.txSAdrup.Name = "txSAdrup"
        Me.txSAdrup.Size = New System.Drawing.Size(109, 19)
        Me.txSAdrup.TabIndex = 0
        Me.txSAdrup.Text = "28510"
        '
        'txSAdrdw
        '
        Me.txSAdrdw.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txSAdrdw.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txSAdrdw.Enabled = False
        Me.txSAdrdw.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txSAdrdw.Location = New System.Drawing.Point(6, 43)
        Me.txSAdrdw.MaxLength = 5
        Me.txSAdrdw.Name = "txSAdrdw"
        Me.txSAdrdw.Size = New System.Drawing.Size(109, 19)
        Me.txSAdrdw.TabIndex = 1
        Me.txSAdrdw.Text = "28410"
        '
        'pnPal
        '
        Me.pnPal.Controls.Add(Me.TextBox1)
        Me.pnPal.Controls.Add(Me.TextBox2)
        Me.pnPal.Controls.Add(Me.TextBox3)
        Me.pnPal.Controls.Add(Me.TextBox4)
        Me.pnPal.Controls.Add(Me.TextBox5)
        Me.pnPal.Controls.Add(Me.TextBox6)
        Me.pnPal.Controls.Add(Me.TextBox7)
        Me.pnPal.Controls.Add(Me.TextBox8)
        Me.pnPal.Controls.Add(Me.TextBox9)
        Me.pnPal.Controls.Add(Me.TextBox10)
        Me.pnPal.Controls.Add(Me.TextBox11)
        Me.pnPal.Controls.Add(Me.TextBox12)
        Me.pnPal.Controls.Add(Me.TextBox13)
        Me.pnPal.Controls.Add(Me.TextBox14)
        Me.pnPal.Controls.Add(Me.TextBox15)
        Me.pnPal.Controls.Add(Me.TextBox16)
        Me.pnPal.Location = New System.Drawing.Point(12, 63)
        Me.pnPal.Name = "pnPal"
        Me.pnPal.Size = New System.Drawing.Size(213, 51)
        Me.pnPal.TabIndex = 5
        '
        'TextBox1
        '
        Me.TextBox1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox1.Enabled = False
        Me.TextBox1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox1.Location = New System.Drawing.Point(3, 3)
        Me.TextBox1.MaxLength = 2
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(20, 19)
        Me.TextBox1.TabIndex = 0
        Me.TextBox1.Text = "00"
        '
        'TextBox2
        '
        Me.TextBox2.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox2.Enabled = False
        Me.TextBox2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox2.Location = New System.Drawing.Point(29, 3)
        Me.TextBox2.MaxLength = 2
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(20, 19)
        Me.TextBox2.TabIndex = 1
        Me.TextBox2.Text = "00"
        '
        'TextBox3
        '
        Me.TextBox3.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox3.Enabled = False
        Me.TextBox3.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox3.Location = New System.Drawing.Point(55, 3)
        Me.TextBox3.MaxLength = 2
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(20, 19)
        Me.TextBox3.TabIndex = 2
        Me.TextBox3.Text = "00"
        '
        'TextBox4
        '
        Me.TextBox4.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox4.Enabled = False
        Me.TextBox4.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox4.Location = New System.Drawing.Point(81, 3)
        Me.TextBox4.MaxLength = 2
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(20, 19)
        Me.TextBox4.TabIndex = 3
        Me.TextBox4.Text = "00"
        '
        'TextBox5
        '
        Me.TextBox5.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox5.Enabled = False
        Me.TextBox5.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox5.Location = New System.Drawing.Point(111, 3)
        Me.TextBox5.MaxLength = 2
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(20, 19)
        Me.TextBox5.TabIndex = 4
        Me.TextBox5.Text = "00"
        '
        'TextBox6
        '
        Me.TextBox6.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox6.Enabled = False
        Me.TextBox6.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox6.Location = New System.Drawing.Point(137, 3)
        Me.TextBox6.MaxLength = 2
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(20, 19)
        Me.TextBox6.TabIndex = 5
        Me.TextBox6.Text = "F"
        '
        'TextBox7
        '
        Me.TextBox7.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox7.Enabled = False
        Me.TextBox7.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox7.Location = New System.Drawing.Point(163, 3)
        Me.TextBox7.MaxLength = 2
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(20, 19)
        Me.TextBox7.TabIndex = 6
        Me.TextBox7.Text = "30"
        '
        'TextBox8
        '
        Me.TextBox8.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox8.Enabled = False
        Me.TextBox8.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox8.Location = New System.Drawing.Point(189, 3)
        Me.TextBox8.MaxLength = 2
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(20, 19)
        Me.TextBox8.TabIndex = 7
        Me.TextBox8.Text = "38"
        '
        'TextBox9
        '
        Me.TextBox9.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox9.Enabled = False
        Me.TextBox9.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox9.Location = New System.Drawing.Point(3, 28)
        Me.TextBox9.MaxLength = 2
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.Size = New System.Drawing.Size(20, 19)
        Me.TextBox9.TabIndex = 8
        Me.TextBox9.Text = "00"
        '
        'TextBox10
        '
        Me.TextBox10.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox10.Enabled = False
        Me.TextBox10.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox10.Location = New System.Drawing.Point(29, 28)
        Me.TextBox10.MaxLength = 2
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.Size = New System.Drawing.Size(20, 19)
        Me.TextBox10.TabIndex = 9
        Me.TextBox10.Text = "00"
        '
        'TextBox11
        '
        Me.TextBox11.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox11.Enabled = False
        Me.TextBox11.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox11.Location = New System.Drawing.Point(55, 28)
        Me.TextBox11.MaxLength = 2
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.Size = New System.Drawing.Size(20, 19)
        Me.TextBox11.TabIndex = 10
        Me.TextBox11.Text = "00"
        '
        'TextBox12
        '
        Me.TextBox12.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox12.Enabled = False
        Me.TextBox12.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox12.Location = New System.Drawing.Point(81, 28)
        Me.TextBox12.MaxLength = 2
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.Size = New System.Drawing.Size(20, 19)
        Me.TextBox12.TabIndex = 11
        Me.TextBox12.Text = "00"
        '
        'TextBox13
        '
        Me.TextBox13.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox13.Enabled = False
        Me.TextBox13.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox13.Location = New System.Drawing.Point(111, 28)
        Me.TextBox13.MaxLength = 2
        Me.TextBox13.Name = "TextBox13"
        Me.TextBox13.Size = New System.Drawing.Size(20, 19)
        Me.TextBox13.TabIndex = 12
        Me.TextBox13.Text = "00"
        '
        'TextBox14
        '
        Me.TextBox14.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox14.Enabled = False
        Me.TextBox14.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox14.Location = New System.Drawing.Point(137, 28)
        Me.TextBox14.MaxLength = 2
        Me.TextBox14.Name = "TextBox14"
        Me.TextBox14.Size = New System.Drawing.Size(20, 19)
        Me.TextBox14.TabIndex = 13
        Me.TextBox14.Text = "00"
        '
        'TextBox15
        '
        Me.TextBox15.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox15.Enabled = False
        Me.TextBox15.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox15.Location = New System.Drawing.Point(163, 28)
        Me.TextBox15.MaxLength = 2
        Me.TextBox15.Name = "TextBox15"
        Me.TextBox15.Size = New System.Drawing.Size(20, 19)
        Me.TextBox15.TabIndex = 14
        Me.TextBox15.Text = "00"
        '
        'TextBox16
        '
        Me.TextBox16.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox16.Enabled = False
        Me.TextBox16.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox16.Location = New System.Drawing.Point(189, 28)
        Me.TextBox16.MaxLength = 2
        Me.TextBox16.Name = "TextBox16"
        Me.TextBox16.Size = New System.Drawing.Size(20, 19)
        Me.TextBox16.TabIndex = 15
        Me.TextBox16.Text = "00"
        '
        'txRPalAdr
        '
        Me.txRPalAdr.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txRPalAdr.Enabled = False
        Me.txRPalAdr.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txRPalAdr.Location = New System.Drawing.Point(231, 66)
        Me.txRPalAdr.MaxLength = 5
        Me.txRPalAdr.Name = "txRPalAdr"
        Me.txRPalAdr.Size = New System.Drawing.Size(111, 19)
        Me.txRPalAdr.TabIndex = 6
        Me.txRPalAdr.Text = "3D30F"
        '
        'btn_setDefault
        '
        Me.btn_setDefault.Location = New System.Drawing.Point(231, 89)
        Me.btn_setDefault.Name = "btn_setDefault"
        Me.btn_setDefault.Size = New System.Drawing.Size(111, 23)
        Me.btn_setDefault.TabIndex = 7
        Me.btn_setDefault.Text = "デフォルト値をロード"
        Me.btn_setDefault.UseVisualStyleBackColor = True
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(481, 423)
        Me.Controls.Add(Me.btn_setDefault)
        Me.Controls.Add(Me.pnPal)
        Me.Controls.Add(Me.grSAdr)
        Me.Controls.Add(Me.grEAdr)
        Me.Controls.Add(Me.grRAdr)
        Me.Controls.Add(Me.grPt)
        Me.Controls.Add(Me.rdEnemy)
        Me.Controls.Add(Me.rdRock)
        Me.Controls.Add(Me.cmSpr)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.pic)
        Me.Controls.Add(Me.txRPalAdr)
        Me.Controls.Add(Me.txAdr)
        Me.MinimumSize = New System.Drawing.Size(489, 457)
        Me.Name = "Form1"
        Me.Text = "ロックマン2 スプライトビューア"
        CType(Me.pic, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grPt.ResumeLayout(False)
        Me.grPt.PerformLayout()
        Me.grRAdr.ResumeLayout(False)
        Me.grRAdr.PerformLayout()
        Me.grEAdr.ResumeLayout(False)
        Me.grEAdr.PerformLayout()
        Me.grSAdr.ResumeLayout(False)
        Me.grSAdr.PerformLayout()
        Me.pnPal.ResumeLayout(False)
        Me.pnPal.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents od As System.Windows.Forms.OpenFileDialog
    Friend WithEvents txAdr As System.Windows.Forms.TextBox
    Friend WithEvents pic As System.Windows.Forms.PictureBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents cmSpr As System.Windows.Forms.ComboBox
    Friend WithEvents rdRock As System.Windows.Forms.RadioButton
    Friend WithEvents rdEnemy As System.Windows.Forms.RadioButton
    Friend WithEvents txPt1 As System.Windows.Forms.TextBox
    Friend WithEvents txPt2 As System.Windows.Forms.TextBox
    Friend WithEvents txPt3 As System.Windows.Forms.TextBox
    Friend WithEvents txPt4 As System.Windows.Forms.TextBox
    Friend WithEvents txPt5 As System.Windows.Forms.TextBox
    Friend WithEvents txPt6 As System.Windows.Forms.TextBox
    Friend WithEvents grPt As System.Windows.Forms.GroupBox
    Friend WithEvents txRAdrup As System.Windows.Forms.TextBox
    Friend WithEvents grRAdr As System.Windows.Forms.GroupBox
    Friend WithEvents txRAdrdw As System.Windows.Forms.TextBox
    Friend WithEvents grEAdr As System.Windows.Forms.GroupBox
    Friend WithEvents txEAdrdw As System.Windows.Forms.TextBox
    Friend WithEvents txEAdrup As System.Windows.Forms.TextBox
    Friend WithEvents grSAdr As System.Windows.Forms.GroupBox
    Friend WithEvents txSAdrdw As System.Windows.Forms.TextBox
    Friend WithEvents txSAdrup As System.Windows.Forms.TextBox
    Friend WithEvents pnPal As System.Windows.Forms.Panel
    Friend WithEvents TextBox16 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox15 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox14 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox13 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox12 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox11 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox10 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents txRPalAdr As System.Windows.Forms.TextBox
    Friend WithEvents btn_setDefault As System.Windows.Forms.Button
End Class
