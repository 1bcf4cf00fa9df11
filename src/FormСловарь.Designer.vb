<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormСловарь
    Inherits System.Windows.Forms.Form

    'Форма переопределяет dispose для очистки списка компонентов.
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

    'Является обязательной для конструктора форм Windows Forms
    Private components As System.ComponentModel.IContainer

    'Примечание: следующая процедура является обязательной для конструктора форм Windows Forms
    'Для ее изменения используйте конструктор форм Windows Form.  
    'Не изменяйте ее в редакторе исходного кода.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormСловарь))
        Me.LV_ава = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.OpenFileDialogПДФ = New System.Windows.Forms.OpenFileDialog()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.LV_ру_старт = New System.Windows.Forms.ListView()
        Me.ColumnHeader37 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader38 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.LV_ру_фин = New System.Windows.Forms.ListView()
        Me.ColumnHeader40 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader41 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.LV_че_старт = New System.Windows.Forms.ListView()
        Me.ColumnHeader43 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader44 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.LV_че_фин = New System.Windows.Forms.ListView()
        Me.ColumnHeader46 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader47 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.SuspendLayout()
        '
        'LV_ава
        '
        Me.LV_ава.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.LV_ава.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2})
        Me.LV_ава.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LV_ава.GridLines = True
        Me.LV_ава.Location = New System.Drawing.Point(2, 12)
        Me.LV_ава.Name = "LV_ава"
        Me.LV_ава.Size = New System.Drawing.Size(622, 240)
        Me.LV_ава.TabIndex = 3
        Me.LV_ава.UseCompatibleStateImageBehavior = False
        Me.LV_ава.View = System.Windows.Forms.View.Details
        Me.LV_ава.Visible = False
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Термин"
        Me.ColumnHeader1.Width = 150
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Перевод"
        Me.ColumnHeader2.Width = 150
        '
        'OpenFileDialogПДФ
        '
        Me.OpenFileDialogПДФ.FileName = "OpenFileDialogПДФ"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'LV_ру_старт
        '
        Me.LV_ру_старт.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.LV_ру_старт.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader37, Me.ColumnHeader38})
        Me.LV_ру_старт.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LV_ру_старт.GridLines = True
        Me.LV_ру_старт.Location = New System.Drawing.Point(2, 12)
        Me.LV_ру_старт.Name = "LV_ру_старт"
        Me.LV_ру_старт.Size = New System.Drawing.Size(622, 240)
        Me.LV_ру_старт.TabIndex = 43
        Me.LV_ру_старт.UseCompatibleStateImageBehavior = False
        Me.LV_ру_старт.View = System.Windows.Forms.View.Details
        Me.LV_ру_старт.Visible = False
        '
        'ColumnHeader37
        '
        Me.ColumnHeader37.Text = "Термин"
        Me.ColumnHeader37.Width = 150
        '
        'ColumnHeader38
        '
        Me.ColumnHeader38.Text = "Перевод"
        Me.ColumnHeader38.Width = 150
        '
        'LV_ру_фин
        '
        Me.LV_ру_фин.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.LV_ру_фин.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader40, Me.ColumnHeader41})
        Me.LV_ру_фин.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LV_ру_фин.GridLines = True
        Me.LV_ру_фин.Location = New System.Drawing.Point(2, 12)
        Me.LV_ру_фин.Name = "LV_ру_фин"
        Me.LV_ру_фин.Size = New System.Drawing.Size(460, 240)
        Me.LV_ру_фин.TabIndex = 44
        Me.LV_ру_фин.UseCompatibleStateImageBehavior = False
        Me.LV_ру_фин.View = System.Windows.Forms.View.Details
        Me.LV_ру_фин.Visible = False
        '
        'ColumnHeader40
        '
        Me.ColumnHeader40.Text = "Термин"
        Me.ColumnHeader40.Width = 150
        '
        'ColumnHeader41
        '
        Me.ColumnHeader41.Text = "Перевод"
        Me.ColumnHeader41.Width = 150
        '
        'LV_че_старт
        '
        Me.LV_че_старт.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.LV_че_старт.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader43, Me.ColumnHeader44})
        Me.LV_че_старт.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LV_че_старт.GridLines = True
        Me.LV_че_старт.Location = New System.Drawing.Point(2, 12)
        Me.LV_че_старт.Name = "LV_че_старт"
        Me.LV_че_старт.Size = New System.Drawing.Size(403, 240)
        Me.LV_че_старт.TabIndex = 45
        Me.LV_че_старт.UseCompatibleStateImageBehavior = False
        Me.LV_че_старт.View = System.Windows.Forms.View.Details
        Me.LV_че_старт.Visible = False
        '
        'ColumnHeader43
        '
        Me.ColumnHeader43.Text = "Термин"
        Me.ColumnHeader43.Width = 150
        '
        'ColumnHeader44
        '
        Me.ColumnHeader44.Text = "Перевод"
        Me.ColumnHeader44.Width = 150
        '
        'LV_че_фин
        '
        Me.LV_че_фин.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.LV_че_фин.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader46, Me.ColumnHeader47})
        Me.LV_че_фин.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LV_че_фин.GridLines = True
        Me.LV_че_фин.Location = New System.Drawing.Point(2, 12)
        Me.LV_че_фин.Name = "LV_че_фин"
        Me.LV_че_фин.Size = New System.Drawing.Size(359, 220)
        Me.LV_че_фин.TabIndex = 46
        Me.LV_че_фин.UseCompatibleStateImageBehavior = False
        Me.LV_че_фин.View = System.Windows.Forms.View.Details
        Me.LV_че_фин.Visible = False
        '
        'ColumnHeader46
        '
        Me.ColumnHeader46.Text = "Термин"
        Me.ColumnHeader46.Width = 150
        '
        'ColumnHeader47
        '
        Me.ColumnHeader47.Text = "Перевод"
        Me.ColumnHeader47.Width = 150
        '
        'FormСловарь
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(592, 232)
        Me.ControlBox = False
        Me.Controls.Add(Me.LV_че_фин)
        Me.Controls.Add(Me.LV_че_старт)
        Me.Controls.Add(Me.LV_ру_фин)
        Me.Controls.Add(Me.LV_ру_старт)
        Me.Controls.Add(Me.LV_ава)
        Me.Enabled = False
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormСловарь"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Урок"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LV_ава As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents OpenFileDialogПДФ As System.Windows.Forms.OpenFileDialog
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents ToolStripDropDownButton4 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents LV_ру_старт As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader37 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader38 As System.Windows.Forms.ColumnHeader
    Friend WithEvents LV_ру_фин As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader40 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader41 As System.Windows.Forms.ColumnHeader
    Friend WithEvents LV_че_старт As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader43 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader44 As System.Windows.Forms.ColumnHeader
    Friend WithEvents LV_че_фин As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader46 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader47 As System.Windows.Forms.ColumnHeader
End Class
