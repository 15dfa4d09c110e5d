<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Editor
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Editor))
        Me.Name6 = New System.Windows.Forms.TextBox
        Me.Name7 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.TextBox3 = New System.Windows.Forms.TextBox
        Me.RenameFileNew6 = New System.Windows.Forms.TextBox
        Me.RenameFile6 = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Change6 = New System.Windows.Forms.Button
        Me.Change7 = New System.Windows.Forms.CheckBox
        Me.Title7 = New System.Windows.Forms.CheckBox
        Me.StartFile7 = New System.Windows.Forms.CheckBox
        Me.PathP7 = New System.Windows.Forms.CheckBox
        Me.PathB7 = New System.Windows.Forms.CheckBox
        Me.PathPFrom7 = New System.Windows.Forms.Label
        Me.Site7 = New System.Windows.Forms.Label
        Me.PathFrom7 = New System.Windows.Forms.Label
        Me.Company7 = New System.Windows.Forms.Label
        Me.PathBFrom7 = New System.Windows.Forms.Label
        Me.Path7 = New System.Windows.Forms.Label
        Me.PathPFrom6 = New System.Windows.Forms.TextBox
        Me.PathB6 = New System.Windows.Forms.TextBox
        Me.Site6 = New System.Windows.Forms.TextBox
        Me.StartFile6 = New System.Windows.Forms.TextBox
        Me.PathP6 = New System.Windows.Forms.TextBox
        Me.PathFrom6 = New System.Windows.Forms.TextBox
        Me.Company6 = New System.Windows.Forms.TextBox
        Me.PathBFrom6 = New System.Windows.Forms.TextBox
        Me.Path6 = New System.Windows.Forms.TextBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.Version1 = New System.Windows.Forms.Label
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Name6
        '
        Me.Name6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Name6.Location = New System.Drawing.Point(226, 25)
        Me.Name6.MaxLength = 35
        Me.Name6.Name = "Name6"
        Me.Name6.Size = New System.Drawing.Size(268, 20)
        Me.Name6.TabIndex = 1
        '
        'Name7
        '
        Me.Name7.AutoSize = True
        Me.Name7.Location = New System.Drawing.Point(31, 28)
        Me.Name7.Name = "Name7"
        Me.Name7.Size = New System.Drawing.Size(74, 13)
        Me.Name7.TabIndex = 1
        Me.Name7.Text = "Programın ismi"
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.TextBox3)
        Me.GroupBox1.Controls.Add(Me.RenameFileNew6)
        Me.GroupBox1.Controls.Add(Me.RenameFile6)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Change6)
        Me.GroupBox1.Controls.Add(Me.Change7)
        Me.GroupBox1.Controls.Add(Me.Title7)
        Me.GroupBox1.Controls.Add(Me.StartFile7)
        Me.GroupBox1.Controls.Add(Me.PathP7)
        Me.GroupBox1.Controls.Add(Me.PathB7)
        Me.GroupBox1.Controls.Add(Me.PathPFrom7)
        Me.GroupBox1.Controls.Add(Me.Site7)
        Me.GroupBox1.Controls.Add(Me.PathFrom7)
        Me.GroupBox1.Controls.Add(Me.Company7)
        Me.GroupBox1.Controls.Add(Me.PathBFrom7)
        Me.GroupBox1.Controls.Add(Me.Path7)
        Me.GroupBox1.Controls.Add(Me.Name7)
        Me.GroupBox1.Controls.Add(Me.PathPFrom6)
        Me.GroupBox1.Controls.Add(Me.PathB6)
        Me.GroupBox1.Controls.Add(Me.Site6)
        Me.GroupBox1.Controls.Add(Me.StartFile6)
        Me.GroupBox1.Controls.Add(Me.PathP6)
        Me.GroupBox1.Controls.Add(Me.PathFrom6)
        Me.GroupBox1.Controls.Add(Me.Company6)
        Me.GroupBox1.Controls.Add(Me.PathBFrom6)
        Me.GroupBox1.Controls.Add(Me.Path6)
        Me.GroupBox1.Controls.Add(Me.Name6)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 11)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(510, 392)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Düzenle"
        '
        'TextBox3
        '
        Me.TextBox3.Location = New System.Drawing.Point(121, 186)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(268, 20)
        Me.TextBox3.TabIndex = 21
        Me.TextBox3.Visible = False
        '
        'RenameFileNew6
        '
        Me.RenameFileNew6.Location = New System.Drawing.Point(226, 363)
        Me.RenameFileNew6.Name = "RenameFileNew6"
        Me.RenameFileNew6.Size = New System.Drawing.Size(268, 20)
        Me.RenameFileNew6.TabIndex = 20
        '
        'RenameFile6
        '
        Me.RenameFile6.Location = New System.Drawing.Point(226, 337)
        Me.RenameFile6.Name = "RenameFile6"
        Me.RenameFile6.Size = New System.Drawing.Size(268, 20)
        Me.RenameFile6.TabIndex = 19
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(31, 366)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(95, 13)
        Me.Label2.TabIndex = 18
        Me.Label2.Text = "Dosya'nın yeni ismi"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(31, 340)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(108, 13)
        Me.Label1.TabIndex = 17
        Me.Label1.Text = "İsmi değişecek dosya"
        '
        'Change6
        '
        Me.Change6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Change6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Change6.Location = New System.Drawing.Point(226, 285)
        Me.Change6.Name = "Change6"
        Me.Change6.Size = New System.Drawing.Size(268, 20)
        Me.Change6.TabIndex = 15
        Me.Change6.Text = "Değişiklikler (Changelog) düzenle"
        Me.Change6.UseVisualStyleBackColor = True
        '
        'Change7
        '
        Me.Change7.AutoSize = True
        Me.Change7.Location = New System.Drawing.Point(15, 288)
        Me.Change7.Name = "Change7"
        Me.Change7.Size = New System.Drawing.Size(142, 17)
        Me.Change7.TabIndex = 14
        Me.Change7.Text = "Değişiklikler (Changelog)"
        Me.Change7.UseVisualStyleBackColor = True
        '
        'Title7
        '
        Me.Title7.AutoSize = True
        Me.Title7.Location = New System.Drawing.Point(15, 313)
        Me.Title7.Name = "Title7"
        Me.Title7.Size = New System.Drawing.Size(88, 17)
        Me.Title7.TabIndex = 16
        Me.Title7.Text = "Başlığı göster"
        Me.Title7.UseVisualStyleBackColor = True
        '
        'StartFile7
        '
        Me.StartFile7.AutoSize = True
        Me.StartFile7.Location = New System.Drawing.Point(15, 261)
        Me.StartFile7.Name = "StartFile7"
        Me.StartFile7.Size = New System.Drawing.Size(201, 17)
        Me.StartFile7.TabIndex = 12
        Me.StartFile7.Text = "Kurulumdan sonra başlatılacak dosya"
        Me.StartFile7.UseVisualStyleBackColor = True
        '
        'PathP7
        '
        Me.PathP7.AutoSize = True
        Me.PathP7.Location = New System.Drawing.Point(15, 209)
        Me.PathP7.Name = "PathP7"
        Me.PathP7.Size = New System.Drawing.Size(185, 17)
        Me.PathP7.TabIndex = 9
        Me.PathP7.Text = "Yüklenecek ProgramData klasörü"
        Me.PathP7.UseVisualStyleBackColor = True
        '
        'PathB7
        '
        Me.PathB7.AutoSize = True
        Me.PathB7.Location = New System.Drawing.Point(15, 157)
        Me.PathB7.Name = "PathB7"
        Me.PathB7.Size = New System.Drawing.Size(171, 17)
        Me.PathB7.TabIndex = 6
        Me.PathB7.Text = "Yüklenecek Belgelerim klasörü"
        Me.PathB7.UseVisualStyleBackColor = True
        '
        'PathPFrom7
        '
        Me.PathPFrom7.AutoSize = True
        Me.PathPFrom7.Location = New System.Drawing.Point(31, 236)
        Me.PathPFrom7.Name = "PathPFrom7"
        Me.PathPFrom7.Size = New System.Drawing.Size(164, 13)
        Me.PathPFrom7.TabIndex = 1
        Me.PathPFrom7.Text = "ProgramData dosyalarının klasörü"
        '
        'Site7
        '
        Me.Site7.AutoSize = True
        Me.Site7.Location = New System.Drawing.Point(31, 80)
        Me.Site7.Name = "Site7"
        Me.Site7.Size = New System.Drawing.Size(49, 13)
        Me.Site7.TabIndex = 1
        Me.Site7.Text = "Web site"
        '
        'PathFrom7
        '
        Me.PathFrom7.AutoSize = True
        Me.PathFrom7.Location = New System.Drawing.Point(31, 132)
        Me.PathFrom7.Name = "PathFrom7"
        Me.PathFrom7.Size = New System.Drawing.Size(165, 13)
        Me.PathFrom7.TabIndex = 1
        Me.PathFrom7.Text = "Program Files dosyalarının klasörü"
        '
        'Company7
        '
        Me.Company7.AutoSize = True
        Me.Company7.Location = New System.Drawing.Point(31, 54)
        Me.Company7.Name = "Company7"
        Me.Company7.Size = New System.Drawing.Size(104, 13)
        Me.Company7.TabIndex = 1
        Me.Company7.Text = "Oluşturan Ekibin ismi"
        '
        'PathBFrom7
        '
        Me.PathBFrom7.AutoSize = True
        Me.PathBFrom7.Location = New System.Drawing.Point(31, 184)
        Me.PathBFrom7.Name = "PathBFrom7"
        Me.PathBFrom7.Size = New System.Drawing.Size(150, 13)
        Me.PathBFrom7.TabIndex = 1
        Me.PathBFrom7.Text = "Belgelerim dosyalarının klasörü"
        '
        'Path7
        '
        Me.Path7.AutoSize = True
        Me.Path7.Location = New System.Drawing.Point(31, 106)
        Me.Path7.Name = "Path7"
        Me.Path7.Size = New System.Drawing.Size(167, 13)
        Me.Path7.TabIndex = 1
        Me.Path7.Text = "Yüklenecek Program Files klasörü"
        '
        'PathPFrom6
        '
        Me.PathPFrom6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PathPFrom6.Location = New System.Drawing.Point(226, 233)
        Me.PathPFrom6.Name = "PathPFrom6"
        Me.PathPFrom6.Size = New System.Drawing.Size(268, 20)
        Me.PathPFrom6.TabIndex = 11
        '
        'PathB6
        '
        Me.PathB6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PathB6.Location = New System.Drawing.Point(226, 155)
        Me.PathB6.Name = "PathB6"
        Me.PathB6.Size = New System.Drawing.Size(268, 20)
        Me.PathB6.TabIndex = 7
        '
        'Site6
        '
        Me.Site6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Site6.Location = New System.Drawing.Point(226, 77)
        Me.Site6.MaxLength = 35
        Me.Site6.Name = "Site6"
        Me.Site6.Size = New System.Drawing.Size(268, 20)
        Me.Site6.TabIndex = 3
        '
        'StartFile6
        '
        Me.StartFile6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.StartFile6.Location = New System.Drawing.Point(226, 259)
        Me.StartFile6.Name = "StartFile6"
        Me.StartFile6.Size = New System.Drawing.Size(268, 20)
        Me.StartFile6.TabIndex = 13
        '
        'PathP6
        '
        Me.PathP6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PathP6.Location = New System.Drawing.Point(226, 207)
        Me.PathP6.Name = "PathP6"
        Me.PathP6.Size = New System.Drawing.Size(268, 20)
        Me.PathP6.TabIndex = 10
        '
        'PathFrom6
        '
        Me.PathFrom6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PathFrom6.Location = New System.Drawing.Point(226, 129)
        Me.PathFrom6.Name = "PathFrom6"
        Me.PathFrom6.Size = New System.Drawing.Size(268, 20)
        Me.PathFrom6.TabIndex = 5
        '
        'Company6
        '
        Me.Company6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Company6.Location = New System.Drawing.Point(226, 51)
        Me.Company6.MaxLength = 35
        Me.Company6.Name = "Company6"
        Me.Company6.Size = New System.Drawing.Size(268, 20)
        Me.Company6.TabIndex = 2
        '
        'PathBFrom6
        '
        Me.PathBFrom6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PathBFrom6.Location = New System.Drawing.Point(226, 181)
        Me.PathBFrom6.Name = "PathBFrom6"
        Me.PathBFrom6.Size = New System.Drawing.Size(268, 20)
        Me.PathBFrom6.TabIndex = 8
        '
        'Path6
        '
        Me.Path6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Path6.Location = New System.Drawing.Point(226, 103)
        Me.Path6.Name = "Path6"
        Me.Path6.Size = New System.Drawing.Size(268, 20)
        Me.Path6.TabIndex = 4
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(532, 307)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(104, 44)
        Me.Button1.TabIndex = 17
        Me.Button1.Text = "Kaydet"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Version1
        '
        Me.Version1.AutoSize = True
        Me.Version1.Font = New System.Drawing.Font("Arial", 28.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Version1.ForeColor = System.Drawing.SystemColors.ScrollBar
        Me.Version1.Location = New System.Drawing.Point(523, 15)
        Me.Version1.Name = "Version1"
        Me.Version1.Size = New System.Drawing.Size(126, 45)
        Me.Version1.TabIndex = 18
        Me.Version1.Text = "v1.9.5"
        '
        'Editor
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(648, 415)
        Me.Controls.Add(Me.Version1)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Editor"
        Me.Opacity = 0
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "alikeSETUP Editor"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Name6 As System.Windows.Forms.TextBox
    Friend WithEvents Name7 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Company7 As System.Windows.Forms.Label
    Friend WithEvents Company6 As System.Windows.Forms.TextBox
    Friend WithEvents Site7 As System.Windows.Forms.Label
    Friend WithEvents Site6 As System.Windows.Forms.TextBox
    Friend WithEvents PathPFrom7 As System.Windows.Forms.Label
    Friend WithEvents PathFrom7 As System.Windows.Forms.Label
    Friend WithEvents PathBFrom7 As System.Windows.Forms.Label
    Friend WithEvents Path7 As System.Windows.Forms.Label
    Friend WithEvents PathPFrom6 As System.Windows.Forms.TextBox
    Friend WithEvents PathB6 As System.Windows.Forms.TextBox
    Friend WithEvents StartFile6 As System.Windows.Forms.TextBox
    Friend WithEvents PathP6 As System.Windows.Forms.TextBox
    Friend WithEvents PathFrom6 As System.Windows.Forms.TextBox
    Friend WithEvents PathBFrom6 As System.Windows.Forms.TextBox
    Friend WithEvents Path6 As System.Windows.Forms.TextBox
    Friend WithEvents PathB7 As System.Windows.Forms.CheckBox
    Friend WithEvents Change7 As System.Windows.Forms.CheckBox
    Friend WithEvents StartFile7 As System.Windows.Forms.CheckBox
    Friend WithEvents PathP7 As System.Windows.Forms.CheckBox
    Friend WithEvents Change6 As System.Windows.Forms.Button
    Friend WithEvents Title7 As System.Windows.Forms.CheckBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Version1 As System.Windows.Forms.Label
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents RenameFileNew6 As System.Windows.Forms.TextBox
    Friend WithEvents RenameFile6 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
