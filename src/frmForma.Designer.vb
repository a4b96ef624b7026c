<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmForma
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmForma))
        Me.tmrStart = New System.Windows.Forms.Timer(Me.components)
        Me.tmrPressURL = New System.Windows.Forms.Timer(Me.components)
        Me.txtAnaliz = New System.Windows.Forms.TextBox()
        Me.txtRezultat = New System.Windows.Forms.TextBox()
        Me.WebForma = New System.Windows.Forms.WebBrowser()
        Me.txtHelp = New System.Windows.Forms.TextBox()
        Me.WebReklama = New System.Windows.Forms.WebBrowser()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtSlovo = New System.Windows.Forms.TextBox()
        Me.kAnaliz = New System.Windows.Forms.Button()
        Me.kObnovit = New System.Windows.Forms.Button()
        Me.txtZastavka = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'tmrStart
        '
        Me.tmrStart.Enabled = True
        '
        'tmrPressURL
        '
        Me.tmrPressURL.Interval = 50
        '
        'txtAnaliz
        '
        Me.txtAnaliz.Location = New System.Drawing.Point(131, 120)
        Me.txtAnaliz.Multiline = True
        Me.txtAnaliz.Name = "txtAnaliz"
        Me.txtAnaliz.ScrollBars = System.Windows.Forms.ScrollBars.Horizontal
        Me.txtAnaliz.Size = New System.Drawing.Size(100, 19)
        Me.txtAnaliz.TabIndex = 4
        Me.txtAnaliz.Text = resources.GetString("txtAnaliz.Text")
        Me.txtAnaliz.Visible = False
        '
        'txtRezultat
        '
        Me.txtRezultat.Location = New System.Drawing.Point(25, 123)
        Me.txtRezultat.Multiline = True
        Me.txtRezultat.Name = "txtRezultat"
        Me.txtRezultat.ScrollBars = System.Windows.Forms.ScrollBars.Horizontal
        Me.txtRezultat.Size = New System.Drawing.Size(100, 19)
        Me.txtRezultat.TabIndex = 6
        Me.txtRezultat.Text = resources.GetString("txtRezultat.Text")
        Me.txtRezultat.Visible = False
        '
        'WebForma
        '
        Me.WebForma.AllowWebBrowserDrop = False
        Me.WebForma.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.WebForma.IsWebBrowserContextMenuEnabled = False
        Me.WebForma.Location = New System.Drawing.Point(0, 98)
        Me.WebForma.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebForma.Name = "WebForma"
        Me.WebForma.Size = New System.Drawing.Size(768, 413)
        Me.WebForma.TabIndex = 3
        '
        'txtHelp
        '
        Me.txtHelp.Location = New System.Drawing.Point(25, 148)
        Me.txtHelp.Multiline = True
        Me.txtHelp.Name = "txtHelp"
        Me.txtHelp.ScrollBars = System.Windows.Forms.ScrollBars.Horizontal
        Me.txtHelp.Size = New System.Drawing.Size(100, 19)
        Me.txtHelp.TabIndex = 10
        Me.txtHelp.Text = resources.GetString("txtHelp.Text")
        Me.txtHelp.Visible = False
        '
        'WebReklama
        '
        Me.WebReklama.AllowWebBrowserDrop = False
        Me.WebReklama.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.WebReklama.IsWebBrowserContextMenuEnabled = False
        Me.WebReklama.Location = New System.Drawing.Point(3, 0)
        Me.WebReklama.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebReklama.Name = "WebReklama"
        Me.WebReklama.Size = New System.Drawing.Size(768, 60)
        Me.WebReklama.TabIndex = 11
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label1.Location = New System.Drawing.Point(6, 67)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(151, 24)
        Me.Label1.TabIndex = 13
        Me.Label1.Text = "Введите слово:"
        '
        'txtSlovo
        '
        Me.txtSlovo.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtSlovo.Location = New System.Drawing.Point(159, 64)
        Me.txtSlovo.MaxLength = 24
        Me.txtSlovo.Name = "txtSlovo"
        Me.txtSlovo.Size = New System.Drawing.Size(381, 29)
        Me.txtSlovo.TabIndex = 0
        '
        'kAnaliz
        '
        Me.kAnaliz.Enabled = False
        Me.kAnaliz.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.kAnaliz.Location = New System.Drawing.Point(546, 64)
        Me.kAnaliz.Name = "kAnaliz"
        Me.kAnaliz.Size = New System.Drawing.Size(102, 29)
        Me.kAnaliz.TabIndex = 1
        Me.kAnaliz.Text = "Анализ"
        Me.kAnaliz.UseVisualStyleBackColor = True
        '
        'kObnovit
        '
        Me.kObnovit.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.kObnovit.Location = New System.Drawing.Point(654, 63)
        Me.kObnovit.Name = "kObnovit"
        Me.kObnovit.Size = New System.Drawing.Size(114, 29)
        Me.kObnovit.TabIndex = 2
        Me.kObnovit.Text = "Обновить"
        Me.kObnovit.UseVisualStyleBackColor = True
        '
        'txtZastavka
        '
        Me.txtZastavka.Location = New System.Drawing.Point(131, 94)
        Me.txtZastavka.Multiline = True
        Me.txtZastavka.Name = "txtZastavka"
        Me.txtZastavka.ScrollBars = System.Windows.Forms.ScrollBars.Horizontal
        Me.txtZastavka.Size = New System.Drawing.Size(100, 20)
        Me.txtZastavka.TabIndex = 3
        Me.txtZastavka.Text = resources.GetString("txtZastavka.Text")
        Me.txtZastavka.Visible = False
        '
        'frmForma
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(774, 512)
        Me.Controls.Add(Me.kObnovit)
        Me.Controls.Add(Me.kAnaliz)
        Me.Controls.Add(Me.txtSlovo)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.WebReklama)
        Me.Controls.Add(Me.txtHelp)
        Me.Controls.Add(Me.txtRezultat)
        Me.Controls.Add(Me.txtAnaliz)
        Me.Controls.Add(Me.txtZastavka)
        Me.Controls.Add(Me.WebForma)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmForma"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Словорубка"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents tmrStart As Timer
    Friend WithEvents tmrPressURL As Timer
    Friend WithEvents txtAnaliz As TextBox
    Friend WithEvents txtRezultat As TextBox
    Friend WithEvents WebForma As WebBrowser
    Friend WithEvents txtHelp As TextBox
    Friend WithEvents WebReklama As WebBrowser
    Friend WithEvents Label1 As Label
    Friend WithEvents txtSlovo As TextBox
    Friend WithEvents kAnaliz As Button
    Friend WithEvents kObnovit As Button
    Friend WithEvents txtZastavka As TextBox
End Class
