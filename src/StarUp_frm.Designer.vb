<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class StarUp_frm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(StarUp_frm))
        Me.ListBox1 = New System.Windows.Forms.ListBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.盒型 = New System.Windows.Forms.TabPage
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.緩衝包材 = New System.Windows.Forms.TabPage
        Me.PictureBox7 = New System.Windows.Forms.PictureBox
        Me.ListBox7 = New System.Windows.Forms.ListBox
        Me.手提袋 = New System.Windows.Forms.TabPage
        Me.PictureBox4 = New System.Windows.Forms.PictureBox
        Me.ListBox4 = New System.Windows.Forms.ListBox
        Me.卷宗夾 = New System.Windows.Forms.TabPage
        Me.PictureBox5 = New System.Windows.Forms.PictureBox
        Me.ListBox5 = New System.Windows.Forms.ListBox
        Me.書本 = New System.Windows.Forms.TabPage
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.ListBox2 = New System.Windows.Forms.ListBox
        Me.信封 = New System.Windows.Forms.TabPage
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.ListBox3 = New System.Windows.Forms.ListBox
        Me.摺頁型錄 = New System.Windows.Forms.TabPage
        Me.PictureBox8 = New System.Windows.Forms.PictureBox
        Me.ListBox8 = New System.Windows.Forms.ListBox
        Me.其他 = New System.Windows.Forms.TabPage
        Me.PictureBox9 = New System.Windows.Forms.PictureBox
        Me.ListBox9 = New System.Windows.Forms.ListBox
        Me.工具 = New System.Windows.Forms.TabPage
        Me.ListBox6 = New System.Windows.Forms.ListBox
        Me.語言 = New System.Windows.Forms.TabPage
        Me.ListBox11 = New System.Windows.Forms.ListBox
        Me.資訊 = New System.Windows.Forms.TabPage
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel
        Me.ListBox10 = New System.Windows.Forms.ListBox
        Me.Button2 = New System.Windows.Forms.Button
        Me.TitlePicture = New System.Windows.Forms.PictureBox
        Me.Button3 = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.TabControl1.SuspendLayout()
        Me.盒型.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.緩衝包材.SuspendLayout()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.手提袋.SuspendLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.卷宗夾.SuspendLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.書本.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.信封.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.摺頁型錄.SuspendLayout()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.其他.SuspendLayout()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.工具.SuspendLayout()
        Me.語言.SuspendLayout()
        Me.資訊.SuspendLayout()
        CType(Me.TitlePicture, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ListBox1
        '
        resources.ApplyResources(Me.ListBox1, "ListBox1")
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.Items.AddRange(New Object() {resources.GetString("ListBox1.Items"), resources.GetString("ListBox1.Items1"), resources.GetString("ListBox1.Items2"), resources.GetString("ListBox1.Items3"), resources.GetString("ListBox1.Items4"), resources.GetString("ListBox1.Items5"), resources.GetString("ListBox1.Items6"), resources.GetString("ListBox1.Items7"), resources.GetString("ListBox1.Items8"), resources.GetString("ListBox1.Items9"), resources.GetString("ListBox1.Items10"), resources.GetString("ListBox1.Items11"), resources.GetString("ListBox1.Items12"), resources.GetString("ListBox1.Items13"), resources.GetString("ListBox1.Items14"), resources.GetString("ListBox1.Items15"), resources.GetString("ListBox1.Items16"), resources.GetString("ListBox1.Items17"), resources.GetString("ListBox1.Items18"), resources.GetString("ListBox1.Items19"), resources.GetString("ListBox1.Items20"), resources.GetString("ListBox1.Items21"), resources.GetString("ListBox1.Items22"), resources.GetString("ListBox1.Items23"), resources.GetString("ListBox1.Items24"), resources.GetString("ListBox1.Items25"), resources.GetString("ListBox1.Items26"), resources.GetString("ListBox1.Items27"), resources.GetString("ListBox1.Items28"), resources.GetString("ListBox1.Items29"), resources.GetString("ListBox1.Items30"), resources.GetString("ListBox1.Items31"), resources.GetString("ListBox1.Items32"), resources.GetString("ListBox1.Items33"), resources.GetString("ListBox1.Items34"), resources.GetString("ListBox1.Items35"), resources.GetString("ListBox1.Items36"), resources.GetString("ListBox1.Items37"), resources.GetString("ListBox1.Items38"), resources.GetString("ListBox1.Items39"), resources.GetString("ListBox1.Items40"), resources.GetString("ListBox1.Items41"), resources.GetString("ListBox1.Items42"), resources.GetString("ListBox1.Items43"), resources.GetString("ListBox1.Items44"), resources.GetString("ListBox1.Items45"), resources.GetString("ListBox1.Items46"), resources.GetString("ListBox1.Items47"), resources.GetString("ListBox1.Items48"), resources.GetString("ListBox1.Items49"), resources.GetString("ListBox1.Items50"), resources.GetString("ListBox1.Items51"), resources.GetString("ListBox1.Items52"), resources.GetString("ListBox1.Items53"), resources.GetString("ListBox1.Items54"), resources.GetString("ListBox1.Items55"), resources.GetString("ListBox1.Items56"), resources.GetString("ListBox1.Items57"), resources.GetString("ListBox1.Items58"), resources.GetString("ListBox1.Items59"), resources.GetString("ListBox1.Items60"), resources.GetString("ListBox1.Items61"), resources.GetString("ListBox1.Items62"), resources.GetString("ListBox1.Items63"), resources.GetString("ListBox1.Items64"), resources.GetString("ListBox1.Items65")})
        Me.ListBox1.Name = "ListBox1"
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer))
        resources.ApplyResources(Me.Button1, "Button1")
        Me.Button1.Name = "Button1"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.盒型)
        Me.TabControl1.Controls.Add(Me.緩衝包材)
        Me.TabControl1.Controls.Add(Me.手提袋)
        Me.TabControl1.Controls.Add(Me.卷宗夾)
        Me.TabControl1.Controls.Add(Me.書本)
        Me.TabControl1.Controls.Add(Me.信封)
        Me.TabControl1.Controls.Add(Me.摺頁型錄)
        Me.TabControl1.Controls.Add(Me.其他)
        Me.TabControl1.Controls.Add(Me.工具)
        Me.TabControl1.Controls.Add(Me.語言)
        Me.TabControl1.Controls.Add(Me.資訊)
        Me.TabControl1.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.TabControl1, "TabControl1")
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        '
        '盒型
        '
        Me.盒型.Controls.Add(Me.PictureBox1)
        Me.盒型.Controls.Add(Me.ListBox1)
        resources.ApplyResources(Me.盒型, "盒型")
        Me.盒型.Name = "盒型"
        Me.盒型.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        resources.ApplyResources(Me.PictureBox1, "PictureBox1")
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.TabStop = False
        '
        '緩衝包材
        '
        Me.緩衝包材.Controls.Add(Me.PictureBox7)
        Me.緩衝包材.Controls.Add(Me.ListBox7)
        resources.ApplyResources(Me.緩衝包材, "緩衝包材")
        Me.緩衝包材.Name = "緩衝包材"
        Me.緩衝包材.UseVisualStyleBackColor = True
        '
        'PictureBox7
        '
        resources.ApplyResources(Me.PictureBox7, "PictureBox7")
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.TabStop = False
        '
        'ListBox7
        '
        resources.ApplyResources(Me.ListBox7, "ListBox7")
        Me.ListBox7.FormattingEnabled = True
        Me.ListBox7.Items.AddRange(New Object() {resources.GetString("ListBox7.Items"), resources.GetString("ListBox7.Items1"), resources.GetString("ListBox7.Items2"), resources.GetString("ListBox7.Items3")})
        Me.ListBox7.Name = "ListBox7"
        '
        '手提袋
        '
        Me.手提袋.Controls.Add(Me.PictureBox4)
        Me.手提袋.Controls.Add(Me.ListBox4)
        resources.ApplyResources(Me.手提袋, "手提袋")
        Me.手提袋.Name = "手提袋"
        Me.手提袋.UseVisualStyleBackColor = True
        '
        'PictureBox4
        '
        resources.ApplyResources(Me.PictureBox4, "PictureBox4")
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.TabStop = False
        '
        'ListBox4
        '
        resources.ApplyResources(Me.ListBox4, "ListBox4")
        Me.ListBox4.FormattingEnabled = True
        Me.ListBox4.Items.AddRange(New Object() {resources.GetString("ListBox4.Items")})
        Me.ListBox4.Name = "ListBox4"
        '
        '卷宗夾
        '
        Me.卷宗夾.Controls.Add(Me.PictureBox5)
        Me.卷宗夾.Controls.Add(Me.ListBox5)
        resources.ApplyResources(Me.卷宗夾, "卷宗夾")
        Me.卷宗夾.Name = "卷宗夾"
        Me.卷宗夾.UseVisualStyleBackColor = True
        '
        'PictureBox5
        '
        resources.ApplyResources(Me.PictureBox5, "PictureBox5")
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.TabStop = False
        '
        'ListBox5
        '
        resources.ApplyResources(Me.ListBox5, "ListBox5")
        Me.ListBox5.FormattingEnabled = True
        Me.ListBox5.Items.AddRange(New Object() {resources.GetString("ListBox5.Items"), resources.GetString("ListBox5.Items1")})
        Me.ListBox5.Name = "ListBox5"
        '
        '書本
        '
        Me.書本.Controls.Add(Me.PictureBox2)
        Me.書本.Controls.Add(Me.ListBox2)
        resources.ApplyResources(Me.書本, "書本")
        Me.書本.Name = "書本"
        Me.書本.UseVisualStyleBackColor = True
        '
        'PictureBox2
        '
        resources.ApplyResources(Me.PictureBox2, "PictureBox2")
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.TabStop = False
        '
        'ListBox2
        '
        resources.ApplyResources(Me.ListBox2, "ListBox2")
        Me.ListBox2.FormattingEnabled = True
        Me.ListBox2.Items.AddRange(New Object() {resources.GetString("ListBox2.Items"), resources.GetString("ListBox2.Items1")})
        Me.ListBox2.Name = "ListBox2"
        '
        '信封
        '
        Me.信封.Controls.Add(Me.PictureBox3)
        Me.信封.Controls.Add(Me.ListBox3)
        resources.ApplyResources(Me.信封, "信封")
        Me.信封.Name = "信封"
        Me.信封.UseVisualStyleBackColor = True
        '
        'PictureBox3
        '
        resources.ApplyResources(Me.PictureBox3, "PictureBox3")
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.TabStop = False
        '
        'ListBox3
        '
        resources.ApplyResources(Me.ListBox3, "ListBox3")
        Me.ListBox3.FormattingEnabled = True
        Me.ListBox3.Items.AddRange(New Object() {resources.GetString("ListBox3.Items"), resources.GetString("ListBox3.Items1"), resources.GetString("ListBox3.Items2")})
        Me.ListBox3.Name = "ListBox3"
        '
        '摺頁型錄
        '
        Me.摺頁型錄.Controls.Add(Me.PictureBox8)
        Me.摺頁型錄.Controls.Add(Me.ListBox8)
        resources.ApplyResources(Me.摺頁型錄, "摺頁型錄")
        Me.摺頁型錄.Name = "摺頁型錄"
        Me.摺頁型錄.UseVisualStyleBackColor = True
        '
        'PictureBox8
        '
        resources.ApplyResources(Me.PictureBox8, "PictureBox8")
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.TabStop = False
        '
        'ListBox8
        '
        resources.ApplyResources(Me.ListBox8, "ListBox8")
        Me.ListBox8.FormattingEnabled = True
        Me.ListBox8.Items.AddRange(New Object() {resources.GetString("ListBox8.Items")})
        Me.ListBox8.Name = "ListBox8"
        '
        '其他
        '
        Me.其他.Controls.Add(Me.PictureBox9)
        Me.其他.Controls.Add(Me.ListBox9)
        resources.ApplyResources(Me.其他, "其他")
        Me.其他.Name = "其他"
        Me.其他.UseVisualStyleBackColor = True
        '
        'PictureBox9
        '
        resources.ApplyResources(Me.PictureBox9, "PictureBox9")
        Me.PictureBox9.Name = "PictureBox9"
        Me.PictureBox9.TabStop = False
        '
        'ListBox9
        '
        resources.ApplyResources(Me.ListBox9, "ListBox9")
        Me.ListBox9.FormattingEnabled = True
        Me.ListBox9.Items.AddRange(New Object() {resources.GetString("ListBox9.Items"), resources.GetString("ListBox9.Items1"), resources.GetString("ListBox9.Items2"), resources.GetString("ListBox9.Items3")})
        Me.ListBox9.Name = "ListBox9"
        '
        '工具
        '
        Me.工具.Controls.Add(Me.ListBox6)
        resources.ApplyResources(Me.工具, "工具")
        Me.工具.Name = "工具"
        Me.工具.UseVisualStyleBackColor = True
        '
        'ListBox6
        '
        resources.ApplyResources(Me.ListBox6, "ListBox6")
        Me.ListBox6.FormattingEnabled = True
        Me.ListBox6.Items.AddRange(New Object() {resources.GetString("ListBox6.Items"), resources.GetString("ListBox6.Items1")})
        Me.ListBox6.Name = "ListBox6"
        '
        '語言
        '
        Me.語言.Controls.Add(Me.ListBox11)
        resources.ApplyResources(Me.語言, "語言")
        Me.語言.Name = "語言"
        Me.語言.UseVisualStyleBackColor = True
        '
        'ListBox11
        '
        resources.ApplyResources(Me.ListBox11, "ListBox11")
        Me.ListBox11.FormattingEnabled = True
        Me.ListBox11.Items.AddRange(New Object() {resources.GetString("ListBox11.Items"), resources.GetString("ListBox11.Items1"), resources.GetString("ListBox11.Items2"), resources.GetString("ListBox11.Items3")})
        Me.ListBox11.Name = "ListBox11"
        '
        '資訊
        '
        Me.資訊.Controls.Add(Me.Label3)
        Me.資訊.Controls.Add(Me.Label2)
        Me.資訊.Controls.Add(Me.LinkLabel1)
        Me.資訊.Controls.Add(Me.ListBox10)
        resources.ApplyResources(Me.資訊, "資訊")
        Me.資訊.Name = "資訊"
        Me.資訊.UseVisualStyleBackColor = True
        '
        'Label3
        '
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label3.Name = "Label3"
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.ForeColor = System.Drawing.Color.Purple
        Me.Label2.Name = "Label2"
        '
        'LinkLabel1
        '
        resources.ApplyResources(Me.LinkLabel1, "LinkLabel1")
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.TabStop = True
        '
        'ListBox10
        '
        resources.ApplyResources(Me.ListBox10, "ListBox10")
        Me.ListBox10.FormattingEnabled = True
        Me.ListBox10.Items.AddRange(New Object() {resources.GetString("ListBox10.Items"), resources.GetString("ListBox10.Items1"), resources.GetString("ListBox10.Items2"), resources.GetString("ListBox10.Items3"), resources.GetString("ListBox10.Items4"), resources.GetString("ListBox10.Items5"), resources.GetString("ListBox10.Items6")})
        Me.ListBox10.Name = "ListBox10"
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer))
        resources.ApplyResources(Me.Button2, "Button2")
        Me.Button2.Name = "Button2"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'TitlePicture
        '
        Me.TitlePicture.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.TitlePicture, "TitlePicture")
        Me.TitlePicture.Name = "TitlePicture"
        Me.TitlePicture.TabStop = False
        '
        'Button3
        '
        resources.ApplyResources(Me.Button3, "Button3")
        Me.Button3.Name = "Button3"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label1.Name = "Label1"
        '
        'StarUp_frm
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.TitlePicture)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.Name = "StarUp_frm"
        Me.TabControl1.ResumeLayout(False)
        Me.盒型.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.緩衝包材.ResumeLayout(False)
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.手提袋.ResumeLayout(False)
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.卷宗夾.ResumeLayout(False)
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.書本.ResumeLayout(False)
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.信封.ResumeLayout(False)
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.摺頁型錄.ResumeLayout(False)
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.其他.ResumeLayout(False)
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.工具.ResumeLayout(False)
        Me.語言.ResumeLayout(False)
        Me.資訊.ResumeLayout(False)
        Me.資訊.PerformLayout()
        CType(Me.TitlePicture, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TitlePicture As System.Windows.Forms.PictureBox
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents 盒型 As System.Windows.Forms.TabPage
    Friend WithEvents 書本 As System.Windows.Forms.TabPage
    Friend WithEvents 信封 As System.Windows.Forms.TabPage
    Friend WithEvents 手提袋 As System.Windows.Forms.TabPage
    Friend WithEvents 卷宗夾 As System.Windows.Forms.TabPage
    Friend WithEvents 緩衝包材 As System.Windows.Forms.TabPage
    Friend WithEvents ListBox2 As System.Windows.Forms.ListBox
    Friend WithEvents ListBox3 As System.Windows.Forms.ListBox
    Friend WithEvents ListBox4 As System.Windows.Forms.ListBox
    Friend WithEvents 摺頁型錄 As System.Windows.Forms.TabPage
    Friend WithEvents 其他 As System.Windows.Forms.TabPage
    Friend WithEvents ListBox5 As System.Windows.Forms.ListBox
    Friend WithEvents ListBox7 As System.Windows.Forms.ListBox
    Friend WithEvents ListBox8 As System.Windows.Forms.ListBox
    Friend WithEvents ListBox9 As System.Windows.Forms.ListBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox9 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox8 As System.Windows.Forms.PictureBox
    Friend WithEvents 資訊 As System.Windows.Forms.TabPage
    Friend WithEvents ListBox10 As System.Windows.Forms.ListBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents 工具 As System.Windows.Forms.TabPage
    Friend WithEvents ListBox6 As System.Windows.Forms.ListBox
    Friend WithEvents 語言 As System.Windows.Forms.TabPage
    Friend WithEvents ListBox11 As System.Windows.Forms.ListBox
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
