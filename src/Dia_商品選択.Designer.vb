<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Dia_商品選択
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Dia_商品選択))
        Me.btn_R2 = New System.Windows.Forms.Button
        Me.btn_R1 = New System.Windows.Forms.Button
        Me.btn_L1 = New System.Windows.Forms.Button
        Me.btn_L2 = New System.Windows.Forms.Button
        Me.lbl_Message = New System.Windows.Forms.Label
        Me.pnl_btn_item = New System.Windows.Forms.Panel
        Me.btn_ITEM10 = New System.Windows.Forms.Button
        Me.btn_ITEM09 = New System.Windows.Forms.Button
        Me.btn_ITEM08 = New System.Windows.Forms.Button
        Me.btn_ITEM07 = New System.Windows.Forms.Button
        Me.btn_ITEM06 = New System.Windows.Forms.Button
        Me.btn_ITEM05 = New System.Windows.Forms.Button
        Me.btn_ITEM04 = New System.Windows.Forms.Button
        Me.btn_ITEM03 = New System.Windows.Forms.Button
        Me.btn_ITEM02 = New System.Windows.Forms.Button
        Me.btn_ITEM01 = New System.Windows.Forms.Button
        Me.btn_Order = New System.Windows.Forms.Button
        Me.btn_閉じる = New System.Windows.Forms.Button
        Me.pnl_btn_plus = New System.Windows.Forms.Panel
        Me.btn_plus10 = New System.Windows.Forms.Button
        Me.btn_plus09 = New System.Windows.Forms.Button
        Me.btn_plus08 = New System.Windows.Forms.Button
        Me.btn_plus07 = New System.Windows.Forms.Button
        Me.btn_plus06 = New System.Windows.Forms.Button
        Me.btn_plus05 = New System.Windows.Forms.Button
        Me.btn_plus04 = New System.Windows.Forms.Button
        Me.btn_plus03 = New System.Windows.Forms.Button
        Me.btn_plus02 = New System.Windows.Forms.Button
        Me.btn_plus01 = New System.Windows.Forms.Button
        Me.pnl_Txt_数量 = New System.Windows.Forms.Panel
        Me.Txt_数量10 = New System.Windows.Forms.TextBox
        Me.Txt_数量09 = New System.Windows.Forms.TextBox
        Me.Txt_数量08 = New System.Windows.Forms.TextBox
        Me.Txt_数量07 = New System.Windows.Forms.TextBox
        Me.Txt_数量06 = New System.Windows.Forms.TextBox
        Me.Txt_数量05 = New System.Windows.Forms.TextBox
        Me.Txt_数量04 = New System.Windows.Forms.TextBox
        Me.Txt_数量03 = New System.Windows.Forms.TextBox
        Me.Txt_数量02 = New System.Windows.Forms.TextBox
        Me.Txt_数量01 = New System.Windows.Forms.TextBox
        Me.pnl_btn_minus = New System.Windows.Forms.Panel
        Me.btn_minus10 = New System.Windows.Forms.Button
        Me.btn_minus09 = New System.Windows.Forms.Button
        Me.btn_minus08 = New System.Windows.Forms.Button
        Me.btn_minus07 = New System.Windows.Forms.Button
        Me.btn_minus06 = New System.Windows.Forms.Button
        Me.btn_minus05 = New System.Windows.Forms.Button
        Me.btn_minus04 = New System.Windows.Forms.Button
        Me.btn_minus03 = New System.Windows.Forms.Button
        Me.btn_minus02 = New System.Windows.Forms.Button
        Me.btn_minus01 = New System.Windows.Forms.Button
        Me.pnl_btn_item.SuspendLayout()
        Me.pnl_btn_plus.SuspendLayout()
        Me.pnl_Txt_数量.SuspendLayout()
        Me.pnl_btn_minus.SuspendLayout()
        Me.SuspendLayout()
        '
        'btn_R2
        '
        Me.btn_R2.BackgroundImage = CType(resources.GetObject("btn_R2.BackgroundImage"), System.Drawing.Image)
        Me.btn_R2.Location = New System.Drawing.Point(647, 531)
        Me.btn_R2.Name = "btn_R2"
        Me.btn_R2.Size = New System.Drawing.Size(53, 57)
        Me.btn_R2.TabIndex = 10
        Me.btn_R2.UseVisualStyleBackColor = True
        '
        'btn_R1
        '
        Me.btn_R1.Image = CType(resources.GetObject("btn_R1.Image"), System.Drawing.Image)
        Me.btn_R1.Location = New System.Drawing.Point(640, 44)
        Me.btn_R1.Name = "btn_R1"
        Me.btn_R1.Size = New System.Drawing.Size(53, 61)
        Me.btn_R1.TabIndex = 11
        Me.btn_R1.UseVisualStyleBackColor = True
        '
        'btn_L1
        '
        Me.btn_L1.BackgroundImage = CType(resources.GetObject("btn_L1.BackgroundImage"), System.Drawing.Image)
        Me.btn_L1.Location = New System.Drawing.Point(12, 44)
        Me.btn_L1.Name = "btn_L1"
        Me.btn_L1.Size = New System.Drawing.Size(53, 61)
        Me.btn_L1.TabIndex = 12
        Me.btn_L1.UseVisualStyleBackColor = True
        '
        'btn_L2
        '
        Me.btn_L2.BackgroundImage = CType(resources.GetObject("btn_L2.BackgroundImage"), System.Drawing.Image)
        Me.btn_L2.Location = New System.Drawing.Point(12, 532)
        Me.btn_L2.Name = "btn_L2"
        Me.btn_L2.Size = New System.Drawing.Size(53, 61)
        Me.btn_L2.TabIndex = 13
        Me.btn_L2.UseVisualStyleBackColor = True
        '
        'lbl_Message
        '
        Me.lbl_Message.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl_Message.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.lbl_Message.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbl_Message.Location = New System.Drawing.Point(0, -4)
        Me.lbl_Message.Name = "lbl_Message"
        Me.lbl_Message.Size = New System.Drawing.Size(963, 32)
        Me.lbl_Message.TabIndex = 34
        Me.lbl_Message.Text = "メッセージを表示"
        Me.lbl_Message.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnl_btn_item
        '
        Me.pnl_btn_item.Controls.Add(Me.btn_ITEM10)
        Me.pnl_btn_item.Controls.Add(Me.btn_ITEM09)
        Me.pnl_btn_item.Controls.Add(Me.btn_ITEM08)
        Me.pnl_btn_item.Controls.Add(Me.btn_ITEM07)
        Me.pnl_btn_item.Controls.Add(Me.btn_ITEM06)
        Me.pnl_btn_item.Controls.Add(Me.btn_ITEM05)
        Me.pnl_btn_item.Controls.Add(Me.btn_ITEM04)
        Me.pnl_btn_item.Controls.Add(Me.btn_ITEM03)
        Me.pnl_btn_item.Controls.Add(Me.btn_ITEM02)
        Me.pnl_btn_item.Controls.Add(Me.btn_ITEM01)
        Me.pnl_btn_item.Location = New System.Drawing.Point(12, 111)
        Me.pnl_btn_item.Name = "pnl_btn_item"
        Me.pnl_btn_item.Size = New System.Drawing.Size(569, 415)
        Me.pnl_btn_item.TabIndex = 35
        '
        'btn_ITEM10
        '
        Me.btn_ITEM10.Font = New System.Drawing.Font("MS UI Gothic", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_ITEM10.Location = New System.Drawing.Point(0, 378)
        Me.btn_ITEM10.Name = "btn_ITEM10"
        Me.btn_ITEM10.Size = New System.Drawing.Size(564, 36)
        Me.btn_ITEM10.TabIndex = 19
        Me.btn_ITEM10.Text = "Button1"
        Me.btn_ITEM10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_ITEM10.UseVisualStyleBackColor = True
        '
        'btn_ITEM09
        '
        Me.btn_ITEM09.Font = New System.Drawing.Font("MS UI Gothic", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_ITEM09.Location = New System.Drawing.Point(0, 336)
        Me.btn_ITEM09.Name = "btn_ITEM09"
        Me.btn_ITEM09.Size = New System.Drawing.Size(564, 36)
        Me.btn_ITEM09.TabIndex = 18
        Me.btn_ITEM09.Text = "Button1"
        Me.btn_ITEM09.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_ITEM09.UseVisualStyleBackColor = True
        '
        'btn_ITEM08
        '
        Me.btn_ITEM08.Font = New System.Drawing.Font("MS UI Gothic", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_ITEM08.Location = New System.Drawing.Point(0, 294)
        Me.btn_ITEM08.Name = "btn_ITEM08"
        Me.btn_ITEM08.Size = New System.Drawing.Size(564, 36)
        Me.btn_ITEM08.TabIndex = 17
        Me.btn_ITEM08.Text = "Button1"
        Me.btn_ITEM08.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_ITEM08.UseVisualStyleBackColor = True
        '
        'btn_ITEM07
        '
        Me.btn_ITEM07.Font = New System.Drawing.Font("MS UI Gothic", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_ITEM07.Location = New System.Drawing.Point(0, 252)
        Me.btn_ITEM07.Name = "btn_ITEM07"
        Me.btn_ITEM07.Size = New System.Drawing.Size(564, 36)
        Me.btn_ITEM07.TabIndex = 16
        Me.btn_ITEM07.Text = "Button1"
        Me.btn_ITEM07.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_ITEM07.UseVisualStyleBackColor = True
        '
        'btn_ITEM06
        '
        Me.btn_ITEM06.Font = New System.Drawing.Font("MS UI Gothic", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_ITEM06.Location = New System.Drawing.Point(0, 210)
        Me.btn_ITEM06.Name = "btn_ITEM06"
        Me.btn_ITEM06.Size = New System.Drawing.Size(564, 36)
        Me.btn_ITEM06.TabIndex = 15
        Me.btn_ITEM06.Text = "Button1"
        Me.btn_ITEM06.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_ITEM06.UseVisualStyleBackColor = True
        '
        'btn_ITEM05
        '
        Me.btn_ITEM05.Font = New System.Drawing.Font("MS UI Gothic", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_ITEM05.Location = New System.Drawing.Point(0, 168)
        Me.btn_ITEM05.Name = "btn_ITEM05"
        Me.btn_ITEM05.Size = New System.Drawing.Size(564, 36)
        Me.btn_ITEM05.TabIndex = 14
        Me.btn_ITEM05.Text = "Button1"
        Me.btn_ITEM05.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_ITEM05.UseVisualStyleBackColor = True
        '
        'btn_ITEM04
        '
        Me.btn_ITEM04.Font = New System.Drawing.Font("MS UI Gothic", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_ITEM04.Location = New System.Drawing.Point(0, 126)
        Me.btn_ITEM04.Name = "btn_ITEM04"
        Me.btn_ITEM04.Size = New System.Drawing.Size(564, 36)
        Me.btn_ITEM04.TabIndex = 13
        Me.btn_ITEM04.Text = "Button1"
        Me.btn_ITEM04.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_ITEM04.UseVisualStyleBackColor = True
        '
        'btn_ITEM03
        '
        Me.btn_ITEM03.Font = New System.Drawing.Font("MS UI Gothic", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_ITEM03.Location = New System.Drawing.Point(0, 84)
        Me.btn_ITEM03.Name = "btn_ITEM03"
        Me.btn_ITEM03.Size = New System.Drawing.Size(564, 36)
        Me.btn_ITEM03.TabIndex = 12
        Me.btn_ITEM03.Text = "Button1"
        Me.btn_ITEM03.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_ITEM03.UseVisualStyleBackColor = True
        '
        'btn_ITEM02
        '
        Me.btn_ITEM02.Font = New System.Drawing.Font("MS UI Gothic", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_ITEM02.Location = New System.Drawing.Point(0, 42)
        Me.btn_ITEM02.Name = "btn_ITEM02"
        Me.btn_ITEM02.Size = New System.Drawing.Size(564, 36)
        Me.btn_ITEM02.TabIndex = 11
        Me.btn_ITEM02.Text = "Button1"
        Me.btn_ITEM02.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_ITEM02.UseVisualStyleBackColor = True
        '
        'btn_ITEM01
        '
        Me.btn_ITEM01.BackColor = System.Drawing.Color.Transparent
        Me.btn_ITEM01.Font = New System.Drawing.Font("MS UI Gothic", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_ITEM01.Location = New System.Drawing.Point(0, 0)
        Me.btn_ITEM01.Name = "btn_ITEM01"
        Me.btn_ITEM01.Size = New System.Drawing.Size(564, 36)
        Me.btn_ITEM01.TabIndex = 10
        Me.btn_ITEM01.Text = "Button1"
        Me.btn_ITEM01.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_ITEM01.UseVisualStyleBackColor = False
        '
        'btn_Order
        '
        Me.btn_Order.BackColor = System.Drawing.Color.White
        Me.btn_Order.Font = New System.Drawing.Font("MS UI Gothic", 20.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_Order.Image = CType(resources.GetObject("btn_Order.Image"), System.Drawing.Image)
        Me.btn_Order.Location = New System.Drawing.Point(706, 531)
        Me.btn_Order.Name = "btn_Order"
        Me.btn_Order.Size = New System.Drawing.Size(190, 50)
        Me.btn_Order.TabIndex = 36
        Me.btn_Order.UseVisualStyleBackColor = False
        '
        'btn_閉じる
        '
        Me.btn_閉じる.BackColor = System.Drawing.Color.White
        Me.btn_閉じる.Font = New System.Drawing.Font("MS UI Gothic", 20.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_閉じる.Image = CType(resources.GetObject("btn_閉じる.Image"), System.Drawing.Image)
        Me.btn_閉じる.Location = New System.Drawing.Point(706, 470)
        Me.btn_閉じる.Name = "btn_閉じる"
        Me.btn_閉じる.Size = New System.Drawing.Size(190, 50)
        Me.btn_閉じる.TabIndex = 37
        Me.btn_閉じる.UseVisualStyleBackColor = False
        '
        'pnl_btn_plus
        '
        Me.pnl_btn_plus.Controls.Add(Me.btn_plus10)
        Me.pnl_btn_plus.Controls.Add(Me.btn_plus09)
        Me.pnl_btn_plus.Controls.Add(Me.btn_plus08)
        Me.pnl_btn_plus.Controls.Add(Me.btn_plus07)
        Me.pnl_btn_plus.Controls.Add(Me.btn_plus06)
        Me.pnl_btn_plus.Controls.Add(Me.btn_plus05)
        Me.pnl_btn_plus.Controls.Add(Me.btn_plus04)
        Me.pnl_btn_plus.Controls.Add(Me.btn_plus03)
        Me.pnl_btn_plus.Controls.Add(Me.btn_plus02)
        Me.pnl_btn_plus.Controls.Add(Me.btn_plus01)
        Me.pnl_btn_plus.Location = New System.Drawing.Point(582, 111)
        Me.pnl_btn_plus.Name = "pnl_btn_plus"
        Me.pnl_btn_plus.Size = New System.Drawing.Size(40, 415)
        Me.pnl_btn_plus.TabIndex = 38
        '
        'btn_plus10
        '
        Me.btn_plus10.Image = CType(resources.GetObject("btn_plus10.Image"), System.Drawing.Image)
        Me.btn_plus10.Location = New System.Drawing.Point(3, 378)
        Me.btn_plus10.Name = "btn_plus10"
        Me.btn_plus10.Size = New System.Drawing.Size(35, 36)
        Me.btn_plus10.TabIndex = 39
        Me.btn_plus10.UseVisualStyleBackColor = True
        '
        'btn_plus09
        '
        Me.btn_plus09.Image = CType(resources.GetObject("btn_plus09.Image"), System.Drawing.Image)
        Me.btn_plus09.Location = New System.Drawing.Point(3, 336)
        Me.btn_plus09.Name = "btn_plus09"
        Me.btn_plus09.Size = New System.Drawing.Size(35, 36)
        Me.btn_plus09.TabIndex = 38
        Me.btn_plus09.UseVisualStyleBackColor = True
        '
        'btn_plus08
        '
        Me.btn_plus08.Image = CType(resources.GetObject("btn_plus08.Image"), System.Drawing.Image)
        Me.btn_plus08.Location = New System.Drawing.Point(3, 294)
        Me.btn_plus08.Name = "btn_plus08"
        Me.btn_plus08.Size = New System.Drawing.Size(35, 36)
        Me.btn_plus08.TabIndex = 37
        Me.btn_plus08.UseVisualStyleBackColor = True
        '
        'btn_plus07
        '
        Me.btn_plus07.Image = CType(resources.GetObject("btn_plus07.Image"), System.Drawing.Image)
        Me.btn_plus07.Location = New System.Drawing.Point(3, 252)
        Me.btn_plus07.Name = "btn_plus07"
        Me.btn_plus07.Size = New System.Drawing.Size(35, 36)
        Me.btn_plus07.TabIndex = 36
        Me.btn_plus07.UseVisualStyleBackColor = True
        '
        'btn_plus06
        '
        Me.btn_plus06.Image = CType(resources.GetObject("btn_plus06.Image"), System.Drawing.Image)
        Me.btn_plus06.Location = New System.Drawing.Point(3, 210)
        Me.btn_plus06.Name = "btn_plus06"
        Me.btn_plus06.Size = New System.Drawing.Size(35, 36)
        Me.btn_plus06.TabIndex = 35
        Me.btn_plus06.UseVisualStyleBackColor = True
        '
        'btn_plus05
        '
        Me.btn_plus05.Image = CType(resources.GetObject("btn_plus05.Image"), System.Drawing.Image)
        Me.btn_plus05.Location = New System.Drawing.Point(3, 168)
        Me.btn_plus05.Name = "btn_plus05"
        Me.btn_plus05.Size = New System.Drawing.Size(35, 36)
        Me.btn_plus05.TabIndex = 34
        Me.btn_plus05.UseVisualStyleBackColor = True
        '
        'btn_plus04
        '
        Me.btn_plus04.Image = CType(resources.GetObject("btn_plus04.Image"), System.Drawing.Image)
        Me.btn_plus04.Location = New System.Drawing.Point(3, 126)
        Me.btn_plus04.Name = "btn_plus04"
        Me.btn_plus04.Size = New System.Drawing.Size(35, 36)
        Me.btn_plus04.TabIndex = 33
        Me.btn_plus04.UseVisualStyleBackColor = True
        '
        'btn_plus03
        '
        Me.btn_plus03.Image = CType(resources.GetObject("btn_plus03.Image"), System.Drawing.Image)
        Me.btn_plus03.Location = New System.Drawing.Point(3, 84)
        Me.btn_plus03.Name = "btn_plus03"
        Me.btn_plus03.Size = New System.Drawing.Size(35, 36)
        Me.btn_plus03.TabIndex = 32
        Me.btn_plus03.UseVisualStyleBackColor = True
        '
        'btn_plus02
        '
        Me.btn_plus02.Image = CType(resources.GetObject("btn_plus02.Image"), System.Drawing.Image)
        Me.btn_plus02.Location = New System.Drawing.Point(3, 42)
        Me.btn_plus02.Name = "btn_plus02"
        Me.btn_plus02.Size = New System.Drawing.Size(35, 36)
        Me.btn_plus02.TabIndex = 31
        Me.btn_plus02.UseVisualStyleBackColor = True
        '
        'btn_plus01
        '
        Me.btn_plus01.Image = CType(resources.GetObject("btn_plus01.Image"), System.Drawing.Image)
        Me.btn_plus01.Location = New System.Drawing.Point(3, 0)
        Me.btn_plus01.Name = "btn_plus01"
        Me.btn_plus01.Size = New System.Drawing.Size(35, 36)
        Me.btn_plus01.TabIndex = 30
        Me.btn_plus01.UseVisualStyleBackColor = True
        '
        'pnl_Txt_数量
        '
        Me.pnl_Txt_数量.Controls.Add(Me.Txt_数量10)
        Me.pnl_Txt_数量.Controls.Add(Me.Txt_数量09)
        Me.pnl_Txt_数量.Controls.Add(Me.Txt_数量08)
        Me.pnl_Txt_数量.Controls.Add(Me.Txt_数量07)
        Me.pnl_Txt_数量.Controls.Add(Me.Txt_数量06)
        Me.pnl_Txt_数量.Controls.Add(Me.Txt_数量05)
        Me.pnl_Txt_数量.Controls.Add(Me.Txt_数量04)
        Me.pnl_Txt_数量.Controls.Add(Me.Txt_数量03)
        Me.pnl_Txt_数量.Controls.Add(Me.Txt_数量02)
        Me.pnl_Txt_数量.Controls.Add(Me.Txt_数量01)
        Me.pnl_Txt_数量.Location = New System.Drawing.Point(622, 111)
        Me.pnl_Txt_数量.Name = "pnl_Txt_数量"
        Me.pnl_Txt_数量.Size = New System.Drawing.Size(41, 415)
        Me.pnl_Txt_数量.TabIndex = 39
        '
        'Txt_数量10
        '
        Me.Txt_数量10.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_数量10.Location = New System.Drawing.Point(4, 378)
        Me.Txt_数量10.Name = "Txt_数量10"
        Me.Txt_数量10.Size = New System.Drawing.Size(35, 31)
        Me.Txt_数量10.TabIndex = 41
        Me.Txt_数量10.Text = "99"
        Me.Txt_数量10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Txt_数量09
        '
        Me.Txt_数量09.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_数量09.Location = New System.Drawing.Point(4, 336)
        Me.Txt_数量09.Name = "Txt_数量09"
        Me.Txt_数量09.Size = New System.Drawing.Size(35, 31)
        Me.Txt_数量09.TabIndex = 40
        Me.Txt_数量09.Text = "99"
        Me.Txt_数量09.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Txt_数量08
        '
        Me.Txt_数量08.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_数量08.Location = New System.Drawing.Point(4, 294)
        Me.Txt_数量08.Name = "Txt_数量08"
        Me.Txt_数量08.Size = New System.Drawing.Size(35, 31)
        Me.Txt_数量08.TabIndex = 39
        Me.Txt_数量08.Text = "99"
        Me.Txt_数量08.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Txt_数量07
        '
        Me.Txt_数量07.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_数量07.Location = New System.Drawing.Point(3, 252)
        Me.Txt_数量07.Name = "Txt_数量07"
        Me.Txt_数量07.Size = New System.Drawing.Size(35, 31)
        Me.Txt_数量07.TabIndex = 38
        Me.Txt_数量07.Text = "99"
        Me.Txt_数量07.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Txt_数量06
        '
        Me.Txt_数量06.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_数量06.Location = New System.Drawing.Point(3, 210)
        Me.Txt_数量06.Name = "Txt_数量06"
        Me.Txt_数量06.Size = New System.Drawing.Size(35, 31)
        Me.Txt_数量06.TabIndex = 37
        Me.Txt_数量06.Text = "99"
        Me.Txt_数量06.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Txt_数量05
        '
        Me.Txt_数量05.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_数量05.Location = New System.Drawing.Point(3, 168)
        Me.Txt_数量05.Name = "Txt_数量05"
        Me.Txt_数量05.Size = New System.Drawing.Size(35, 31)
        Me.Txt_数量05.TabIndex = 36
        Me.Txt_数量05.Text = "99"
        Me.Txt_数量05.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Txt_数量04
        '
        Me.Txt_数量04.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_数量04.Location = New System.Drawing.Point(3, 126)
        Me.Txt_数量04.Name = "Txt_数量04"
        Me.Txt_数量04.Size = New System.Drawing.Size(35, 31)
        Me.Txt_数量04.TabIndex = 35
        Me.Txt_数量04.Text = "99"
        Me.Txt_数量04.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Txt_数量03
        '
        Me.Txt_数量03.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_数量03.Location = New System.Drawing.Point(4, 84)
        Me.Txt_数量03.Name = "Txt_数量03"
        Me.Txt_数量03.Size = New System.Drawing.Size(35, 31)
        Me.Txt_数量03.TabIndex = 34
        Me.Txt_数量03.Text = "99"
        Me.Txt_数量03.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Txt_数量02
        '
        Me.Txt_数量02.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_数量02.Location = New System.Drawing.Point(3, 42)
        Me.Txt_数量02.Name = "Txt_数量02"
        Me.Txt_数量02.Size = New System.Drawing.Size(35, 31)
        Me.Txt_数量02.TabIndex = 33
        Me.Txt_数量02.Text = "99"
        Me.Txt_数量02.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Txt_数量01
        '
        Me.Txt_数量01.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_数量01.Location = New System.Drawing.Point(3, 3)
        Me.Txt_数量01.Name = "Txt_数量01"
        Me.Txt_数量01.Size = New System.Drawing.Size(35, 31)
        Me.Txt_数量01.TabIndex = 32
        Me.Txt_数量01.Text = "99"
        Me.Txt_数量01.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'pnl_btn_minus
        '
        Me.pnl_btn_minus.Controls.Add(Me.btn_minus10)
        Me.pnl_btn_minus.Controls.Add(Me.btn_minus09)
        Me.pnl_btn_minus.Controls.Add(Me.btn_minus08)
        Me.pnl_btn_minus.Controls.Add(Me.btn_minus07)
        Me.pnl_btn_minus.Controls.Add(Me.btn_minus06)
        Me.pnl_btn_minus.Controls.Add(Me.btn_minus05)
        Me.pnl_btn_minus.Controls.Add(Me.btn_minus04)
        Me.pnl_btn_minus.Controls.Add(Me.btn_minus03)
        Me.pnl_btn_minus.Controls.Add(Me.btn_minus02)
        Me.pnl_btn_minus.Controls.Add(Me.btn_minus01)
        Me.pnl_btn_minus.Location = New System.Drawing.Point(666, 114)
        Me.pnl_btn_minus.Name = "pnl_btn_minus"
        Me.pnl_btn_minus.Size = New System.Drawing.Size(37, 411)
        Me.pnl_btn_minus.TabIndex = 40
        '
        'btn_minus10
        '
        Me.btn_minus10.Image = CType(resources.GetObject("btn_minus10.Image"), System.Drawing.Image)
        Me.btn_minus10.Location = New System.Drawing.Point(0, 375)
        Me.btn_minus10.Name = "btn_minus10"
        Me.btn_minus10.Size = New System.Drawing.Size(35, 36)
        Me.btn_minus10.TabIndex = 40
        Me.btn_minus10.UseVisualStyleBackColor = True
        '
        'btn_minus09
        '
        Me.btn_minus09.Image = CType(resources.GetObject("btn_minus09.Image"), System.Drawing.Image)
        Me.btn_minus09.Location = New System.Drawing.Point(1, 335)
        Me.btn_minus09.Name = "btn_minus09"
        Me.btn_minus09.Size = New System.Drawing.Size(35, 36)
        Me.btn_minus09.TabIndex = 39
        Me.btn_minus09.UseVisualStyleBackColor = True
        '
        'btn_minus08
        '
        Me.btn_minus08.Image = CType(resources.GetObject("btn_minus08.Image"), System.Drawing.Image)
        Me.btn_minus08.Location = New System.Drawing.Point(-1, 291)
        Me.btn_minus08.Name = "btn_minus08"
        Me.btn_minus08.Size = New System.Drawing.Size(35, 36)
        Me.btn_minus08.TabIndex = 38
        Me.btn_minus08.UseVisualStyleBackColor = True
        '
        'btn_minus07
        '
        Me.btn_minus07.Image = CType(resources.GetObject("btn_minus07.Image"), System.Drawing.Image)
        Me.btn_minus07.Location = New System.Drawing.Point(-1, 251)
        Me.btn_minus07.Name = "btn_minus07"
        Me.btn_minus07.Size = New System.Drawing.Size(35, 36)
        Me.btn_minus07.TabIndex = 37
        Me.btn_minus07.UseVisualStyleBackColor = True
        '
        'btn_minus06
        '
        Me.btn_minus06.Image = CType(resources.GetObject("btn_minus06.Image"), System.Drawing.Image)
        Me.btn_minus06.Location = New System.Drawing.Point(0, 209)
        Me.btn_minus06.Name = "btn_minus06"
        Me.btn_minus06.Size = New System.Drawing.Size(35, 36)
        Me.btn_minus06.TabIndex = 36
        Me.btn_minus06.UseVisualStyleBackColor = True
        '
        'btn_minus05
        '
        Me.btn_minus05.Image = CType(resources.GetObject("btn_minus05.Image"), System.Drawing.Image)
        Me.btn_minus05.Location = New System.Drawing.Point(0, 167)
        Me.btn_minus05.Name = "btn_minus05"
        Me.btn_minus05.Size = New System.Drawing.Size(35, 36)
        Me.btn_minus05.TabIndex = 35
        Me.btn_minus05.UseVisualStyleBackColor = True
        '
        'btn_minus04
        '
        Me.btn_minus04.Image = CType(resources.GetObject("btn_minus04.Image"), System.Drawing.Image)
        Me.btn_minus04.Location = New System.Drawing.Point(0, 125)
        Me.btn_minus04.Name = "btn_minus04"
        Me.btn_minus04.Size = New System.Drawing.Size(35, 36)
        Me.btn_minus04.TabIndex = 34
        Me.btn_minus04.UseVisualStyleBackColor = True
        '
        'btn_minus03
        '
        Me.btn_minus03.Image = CType(resources.GetObject("btn_minus03.Image"), System.Drawing.Image)
        Me.btn_minus03.Location = New System.Drawing.Point(-1, 81)
        Me.btn_minus03.Name = "btn_minus03"
        Me.btn_minus03.Size = New System.Drawing.Size(35, 36)
        Me.btn_minus03.TabIndex = 33
        Me.btn_minus03.UseVisualStyleBackColor = True
        '
        'btn_minus02
        '
        Me.btn_minus02.Image = CType(resources.GetObject("btn_minus02.Image"), System.Drawing.Image)
        Me.btn_minus02.Location = New System.Drawing.Point(0, 39)
        Me.btn_minus02.Name = "btn_minus02"
        Me.btn_minus02.Size = New System.Drawing.Size(35, 36)
        Me.btn_minus02.TabIndex = 32
        Me.btn_minus02.UseVisualStyleBackColor = True
        '
        'btn_minus01
        '
        Me.btn_minus01.Image = CType(resources.GetObject("btn_minus01.Image"), System.Drawing.Image)
        Me.btn_minus01.Location = New System.Drawing.Point(0, -1)
        Me.btn_minus01.Name = "btn_minus01"
        Me.btn_minus01.Size = New System.Drawing.Size(35, 36)
        Me.btn_minus01.TabIndex = 31
        Me.btn_minus01.UseVisualStyleBackColor = True
        '
        'Dia_商品選択
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(899, 597)
        Me.ControlBox = False
        Me.Controls.Add(Me.pnl_btn_minus)
        Me.Controls.Add(Me.pnl_Txt_数量)
        Me.Controls.Add(Me.pnl_btn_plus)
        Me.Controls.Add(Me.btn_閉じる)
        Me.Controls.Add(Me.btn_Order)
        Me.Controls.Add(Me.pnl_btn_item)
        Me.Controls.Add(Me.lbl_Message)
        Me.Controls.Add(Me.btn_L2)
        Me.Controls.Add(Me.btn_L1)
        Me.Controls.Add(Me.btn_R1)
        Me.Controls.Add(Me.btn_R2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.Name = "Dia_商品選択"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Order"
        Me.pnl_btn_item.ResumeLayout(False)
        Me.pnl_btn_plus.ResumeLayout(False)
        Me.pnl_Txt_数量.ResumeLayout(False)
        Me.pnl_Txt_数量.PerformLayout()
        Me.pnl_btn_minus.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btn_R2 As System.Windows.Forms.Button
    Friend WithEvents btn_R1 As System.Windows.Forms.Button
    Friend WithEvents btn_L1 As System.Windows.Forms.Button
    Friend WithEvents btn_L2 As System.Windows.Forms.Button
    Friend WithEvents lbl_Message As System.Windows.Forms.Label
    Friend WithEvents pnl_btn_item As System.Windows.Forms.Panel
    Friend WithEvents btn_ITEM10 As System.Windows.Forms.Button
    Friend WithEvents btn_ITEM09 As System.Windows.Forms.Button
    Friend WithEvents btn_ITEM08 As System.Windows.Forms.Button
    Friend WithEvents btn_ITEM07 As System.Windows.Forms.Button
    Friend WithEvents btn_ITEM06 As System.Windows.Forms.Button
    Friend WithEvents btn_ITEM05 As System.Windows.Forms.Button
    Friend WithEvents btn_ITEM04 As System.Windows.Forms.Button
    Friend WithEvents btn_ITEM03 As System.Windows.Forms.Button
    Friend WithEvents btn_ITEM02 As System.Windows.Forms.Button
    Friend WithEvents btn_ITEM01 As System.Windows.Forms.Button
    Friend WithEvents btn_Order As System.Windows.Forms.Button
    Friend WithEvents btn_閉じる As System.Windows.Forms.Button
    Friend WithEvents pnl_btn_plus As System.Windows.Forms.Panel
    Friend WithEvents btn_plus10 As System.Windows.Forms.Button
    Friend WithEvents btn_plus09 As System.Windows.Forms.Button
    Friend WithEvents btn_plus08 As System.Windows.Forms.Button
    Friend WithEvents btn_plus07 As System.Windows.Forms.Button
    Friend WithEvents btn_plus06 As System.Windows.Forms.Button
    Friend WithEvents btn_plus05 As System.Windows.Forms.Button
    Friend WithEvents btn_plus04 As System.Windows.Forms.Button
    Friend WithEvents btn_plus03 As System.Windows.Forms.Button
    Friend WithEvents btn_plus02 As System.Windows.Forms.Button
    Friend WithEvents btn_plus01 As System.Windows.Forms.Button
    Friend WithEvents pnl_Txt_数量 As System.Windows.Forms.Panel
    Friend WithEvents Txt_数量10 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_数量09 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_数量08 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_数量07 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_数量06 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_数量05 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_数量04 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_数量03 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_数量02 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_数量01 As System.Windows.Forms.TextBox
    Friend WithEvents pnl_btn_minus As System.Windows.Forms.Panel
    Friend WithEvents btn_minus01 As System.Windows.Forms.Button
    Friend WithEvents btn_minus10 As System.Windows.Forms.Button
    Friend WithEvents btn_minus09 As System.Windows.Forms.Button
    Friend WithEvents btn_minus08 As System.Windows.Forms.Button
    Friend WithEvents btn_minus07 As System.Windows.Forms.Button
    Friend WithEvents btn_minus06 As System.Windows.Forms.Button
    Friend WithEvents btn_minus05 As System.Windows.Forms.Button
    Friend WithEvents btn_minus04 As System.Windows.Forms.Button
    Friend WithEvents btn_minus03 As System.Windows.Forms.Button
    Friend WithEvents btn_minus02 As System.Windows.Forms.Button
End Class
