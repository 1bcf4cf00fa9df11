Partial Class FormПереводчик
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me._components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormПереводчик))
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.LanguageToggleButton = New System.Windows.Forms.ToolStripButton()
        Me.Separator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.TranslateButton = New System.Windows.Forms.ToolStripButton()
        Me.Separator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.DeleteAllButton = New System.Windows.Forms.ToolStripButton()
        Me.DeleteOriginalButton = New System.Windows.Forms.ToolStripButton()
        Me.DeleteTranslationButton = New System.Windows.Forms.ToolStripButton()
        Me.Separator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ComboBox1 = New System.Windows.Forms.ToolStripComboBox()
        Me.VerticalButton = New System.Windows.Forms.ToolStripButton()
        Me.HorizontalButton = New System.Windows.Forms.ToolStripButton()
        Me.ClearTranslationButton = New System.Windows.Forms.ToolStripButton()
        Me.ReplaceButton = New System.Windows.Forms.ToolStripButton()
        Me.Separator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.FindButton = New System.Windows.Forms.ToolStripButton()
        Me.FindTextBox = New System.Windows.Forms.ToolStripTextBox()
        Me.Separator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.AboutButton = New System.Windows.Forms.ToolStripButton()
        Me.FontComboBox = New System.Windows.Forms.ToolStripComboBox()
        Me.StatusStrip = New System.Windows.Forms.StatusStrip()
        Me.WordCountLabel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.CharCountLabel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.TranslatingLabel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.WindowTextBox = New System.Windows.Forms.TextBox()
        Me.ReplaceTextBox = New System.Windows.Forms.TextBox()
        Me.TranslationTextBox = New System.Windows.Forms.TextBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer()
        Me.HelpTextBox = New System.Windows.Forms.TextBox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me._components)
        Me.ToolStrip1.SuspendLayout()
        Me.StatusStrip.SuspendLayout()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        Me.SuspendLayout()
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(175, 6)
        Me.CheckBox1.Name = ""
        Me.CheckBox1.Size = New System.Drawing.Size(81, 17)
        Me.CheckBox1.TabIndex = 1
        Me.CheckBox1.Text = ""
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LanguageToggleButton, Me.Separator6, Me.TranslateButton, Me.Separator1, Me.DeleteAllButton, Me.DeleteOriginalButton, Me.DeleteTranslationButton, Me.Separator2, Me.ComboBox1, Me.VerticalButton, Me.HorizontalButton, Me.ClearTranslationButton, Me.ReplaceButton, Me.Separator4, Me.FindButton, Me.FindTextBox, Me.Separator3, Me.AboutButton, Me.FontComboBox})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = ""
        Me.ToolStrip1.Size = New System.Drawing.Size(884, 25)
        Me.ToolStrip1.TabIndex = 2
        Me.ToolStrip1.Text = ""
        '
        'LanguageToggleButton
        '
        Me.LanguageToggleButton.AutoToolTip = False
        Me.LanguageToggleButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.LanguageToggleButton.Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.LanguageToggleButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.LanguageToggleButton.Name = ""
        Me.LanguageToggleButton.Size = New System.Drawing.Size(121, 22)
        Me.LanguageToggleButton.Text = ""
        '
        'Separator6
        '
        Me.Separator6.Name = ""
        Me.Separator6.Size = New System.Drawing.Size(6, 25)
        '
        'TranslateButton
        '
        Me.TranslateButton.AutoToolTip = False
        Me.TranslateButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.TranslateButton.Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.TranslateButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TranslateButton.Name = ""
        Me.TranslateButton.Size = New System.Drawing.Size(69, 22)
        Me.TranslateButton.Text = ""
        '
        'Separator1
        '
        Me.Separator1.Name = ""
        Me.Separator1.Size = New System.Drawing.Size(6, 25)
        '
        'DeleteAllButton
        '
        Me.DeleteAllButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.DeleteAllButton.Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.DeleteAllButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.DeleteAllButton.Name = ""
        Me.DeleteAllButton.Size = New System.Drawing.Size(23, 22)
        Me.DeleteAllButton.Text = ""
        Me.DeleteAllButton.ToolTipText = ""
        '
        'DeleteOriginalButton
        '
        Me.DeleteOriginalButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.DeleteOriginalButton.Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.DeleteOriginalButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.DeleteOriginalButton.Name = ""
        Me.DeleteOriginalButton.Size = New System.Drawing.Size(23, 22)
        Me.DeleteOriginalButton.Text = ""
        Me.DeleteOriginalButton.ToolTipText = ""
        '
        'DeleteTranslationButton
        '
        Me.DeleteTranslationButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.DeleteTranslationButton.Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.DeleteTranslationButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.DeleteTranslationButton.Name = ""
        Me.DeleteTranslationButton.Size = New System.Drawing.Size(23, 22)
        Me.DeleteTranslationButton.Text = ""
        Me.DeleteTranslationButton.ToolTipText = ""
        '
        'Separator2
        '
        Me.Separator2.Name = ""
        Me.Separator2.Size = New System.Drawing.Size(6, 25)
        '
        'ComboBox1
        '
        Me.ComboBox1.Name = ""
        Me.ComboBox1.Size = New System.Drawing.Size(75, 25)
        '
        'VerticalButton
        '
        Me.VerticalButton.CheckOnClick = True
        Me.VerticalButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.VerticalButton.Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.VerticalButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.VerticalButton.Name = ""
        Me.VerticalButton.Size = New System.Drawing.Size(23, 22)
        Me.VerticalButton.Text = ""
        Me.VerticalButton.ToolTipText = ""
        '
        'HorizontalButton
        '
        Me.HorizontalButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.HorizontalButton.Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.HorizontalButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.HorizontalButton.Name = ""
        Me.HorizontalButton.Size = New System.Drawing.Size(23, 22)
        Me.HorizontalButton.Text = ""
        Me.HorizontalButton.ToolTipText = ""
        '
        'ClearTranslationButton
        '
        Me.ClearTranslationButton.Checked = True
        Me.ClearTranslationButton.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ClearTranslationButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ClearTranslationButton.Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.ClearTranslationButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ClearTranslationButton.Name = ""
        Me.ClearTranslationButton.Size = New System.Drawing.Size(23, 22)
        Me.ClearTranslationButton.Text = ""
        Me.ClearTranslationButton.ToolTipText = ""
        '
        'ReplaceButton
        '
        Me.ReplaceButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ReplaceButton.Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.ReplaceButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ReplaceButton.Name = ""
        Me.ReplaceButton.Size = New System.Drawing.Size(28, 22)
        Me.ReplaceButton.Text = ""
        Me.ReplaceButton.ToolTipText = ""
        '
        'Separator4
        '
        Me.Separator4.Name = ""
        Me.Separator4.Size = New System.Drawing.Size(6, 25)
        '
        'FindButton
        '
        Me.FindButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.FindButton.Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.FindButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.FindButton.Name = ""
        Me.FindButton.Size = New System.Drawing.Size(45, 22)
        Me.FindButton.Text = ""
        Me.FindButton.ToolTipText = ""
        '
        'FindTextBox
        '
        Me.FindTextBox.MaxLength = 300
        Me.FindTextBox.Name = ""
        Me.FindTextBox.Size = New System.Drawing.Size(150, 25)
        ' Mono sizes a ToolStripTextBox by its text, so an empty box would get no width.
        Me.FindTextBox.Control.MinimumSize = Me.FindTextBox.Size
        '
        'Separator3
        '
        Me.Separator3.Name = ""
        Me.Separator3.Size = New System.Drawing.Size(6, 25)
        '
        'AboutButton
        '
        Me.AboutButton.AutoToolTip = False
        Me.AboutButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.AboutButton.Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.AboutButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.AboutButton.Name = ""
        Me.AboutButton.Size = New System.Drawing.Size(86, 22)
        Me.AboutButton.Text = ""
        '
        'FontComboBox
        '
        Me.FontComboBox.Name = ""
        Me.FontComboBox.Size = New System.Drawing.Size(75, 25)
        Me.FontComboBox.Visible = False
        '
        'StatusStrip
        '
        Me.StatusStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.WordCountLabel, Me.CharCountLabel, Me.TranslatingLabel})
        Me.StatusStrip.Location = New System.Drawing.Point(0, 427)
        Me.StatusStrip.Name = ""
        Me.StatusStrip.Size = New System.Drawing.Size(884, 24)
        Me.StatusStrip.TabIndex = 4
        Me.StatusStrip.Text = ""
        '
        'WordCountLabel
        '
        Me.WordCountLabel.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
        Me.WordCountLabel.Name = ""
        Me.WordCountLabel.Size = New System.Drawing.Size(105, 19)
        Me.WordCountLabel.Text = ""
        '
        'CharCountLabel
        '
        Me.CharCountLabel.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
        Me.CharCountLabel.Name = ""
        Me.CharCountLabel.Size = New System.Drawing.Size(192, 19)
        Me.CharCountLabel.Text = ""
        '
        'TranslatingLabel
        '
        Me.TranslatingLabel.Name = ""
        Me.TranslatingLabel.Size = New System.Drawing.Size(120, 19)
        Me.TranslatingLabel.Text = ""
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SplitContainer1.Location = New System.Drawing.Point(3, 3)
        Me.SplitContainer1.Name = ""
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.TextBox2)
        Me.SplitContainer1.Panel1.Controls.Add(Me.WindowTextBox)
        Me.SplitContainer1.Panel1.Controls.Add(Me.ReplaceTextBox)
        Me.SplitContainer1.Panel1.Controls.Add(Me.TranslationTextBox)
        Me.SplitContainer1.Panel1.Controls.Add(Me.TextBox1)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.TextBox3)
        Me.SplitContainer1.Size = New System.Drawing.Size(875, 255)
        Me.SplitContainer1.SplitterDistance = 436
        Me.SplitContainer1.TabIndex = 5
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(105, 8)
        Me.TextBox2.Name = ""
        Me.TextBox2.Size = New System.Drawing.Size(25, 20)
        Me.TextBox2.TabIndex = 4
        Me.TextBox2.Visible = False
        '
        'WindowTextBox
        '
        Me.WindowTextBox.Location = New System.Drawing.Point(74, 8)
        Me.WindowTextBox.Name = ""
        Me.WindowTextBox.Size = New System.Drawing.Size(25, 20)
        Me.WindowTextBox.TabIndex = 3
        Me.WindowTextBox.Visible = False
        '
        'ReplaceTextBox
        '
        Me.ReplaceTextBox.Location = New System.Drawing.Point(43, 8)
        Me.ReplaceTextBox.Name = ""
        Me.ReplaceTextBox.Size = New System.Drawing.Size(25, 20)
        Me.ReplaceTextBox.TabIndex = 2
        Me.ReplaceTextBox.Visible = False
        '
        'TranslationTextBox
        '
        Me.TranslationTextBox.Location = New System.Drawing.Point(12, 8)
        Me.TranslationTextBox.Name = ""
        Me.TranslationTextBox.Size = New System.Drawing.Size(25, 20)
        Me.TranslationTextBox.TabIndex = 1
        Me.TranslationTextBox.Visible = False
        '
        'TextBox1
        '
        Me.TextBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox1.Font = New System.Drawing.Font("", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TextBox1.Location = New System.Drawing.Point(3, 3)
        Me.TextBox1.MaxLength = 100
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = ""
        Me.TextBox1.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.TextBox1.Size = New System.Drawing.Size(430, 246)
        Me.TextBox1.TabIndex = 0
        '
        'TextBox3
        '
        Me.TextBox3.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox3.Location = New System.Drawing.Point(3, 3)
        Me.TextBox3.MaxLength = 1000
        Me.TextBox3.Multiline = True
        Me.TextBox3.Name = ""
        Me.TextBox3.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.TextBox3.Size = New System.Drawing.Size(429, 246)
        Me.TextBox3.TabIndex = 0
        '
        'SplitContainer2
        '
        Me.SplitContainer2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SplitContainer2.Location = New System.Drawing.Point(3, 28)
        Me.SplitContainer2.Name = ""
        Me.SplitContainer2.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.Controls.Add(Me.SplitContainer1)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.HelpTextBox)
        Me.SplitContainer2.Size = New System.Drawing.Size(881, 396)
        Me.SplitContainer2.SplitterDistance = 261
        Me.SplitContainer2.TabIndex = 0
        '
        'HelpTextBox
        '
        Me.HelpTextBox.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.HelpTextBox.BackColor = GetHelpBackColor()
        Me.HelpTextBox.Location = New System.Drawing.Point(3, 3)
        Me.HelpTextBox.MaxLength = 100000
        Me.HelpTextBox.Multiline = True
        Me.HelpTextBox.Name = ""
        Me.HelpTextBox.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.HelpTextBox.Size = New System.Drawing.Size(872, 125)
        Me.HelpTextBox.TabIndex = 0
        Me.HelpTextBox.WordWrap = False
        '
        'FormПереводчик
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(884, 451)
        Me.Controls.Add(Me.SplitContainer2)
        Me.Controls.Add(Me.StatusStrip)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.CheckBox1)
        Me.Icon = CType(resources.GetObject(""), System.Drawing.Icon)
        Me.Name = ""
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = ""
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.StatusStrip.ResumeLayout(False)
        Me.StatusStrip.PerformLayout()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.PerformLayout()
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.Panel2.PerformLayout()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        Me.SplitContainer2.Panel2.PerformLayout()
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer2.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Private _components As System.ComponentModel.IContainer
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents LanguageToggleButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents Separator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TranslateButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents Separator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents DeleteAllButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents DeleteOriginalButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents DeleteTranslationButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents Separator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ComboBox1 As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents VerticalButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents HorizontalButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ClearTranslationButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ReplaceButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents Separator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents FindButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents FindTextBox As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents Separator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents AboutButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents FontComboBox As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents StatusStrip As System.Windows.Forms.StatusStrip
    Friend WithEvents WordCountLabel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents CharCountLabel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents TranslatingLabel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents WindowTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ReplaceTextBox As System.Windows.Forms.TextBox
    Friend WithEvents TranslationTextBox As System.Windows.Forms.TextBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Friend WithEvents HelpTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
End Class
