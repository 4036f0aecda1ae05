<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.But_Smc = New System.Windows.Forms.Button()
        Me.But_Esp = New System.Windows.Forms.Button()
        Me.But_Fnis = New System.Windows.Forms.Button()
        Me.But_Game = New System.Windows.Forms.Button()
        Me.But_ModOpt = New System.Windows.Forms.Button()
        Me.But_SetMen = New System.Windows.Forms.Button()
        Me.But_T5e = New System.Windows.Forms.Button()
        Me.But_Scr = New System.Windows.Forms.Button()
        Me.But_Unf = New System.Windows.Forms.Button()
        Me.But_MulXwm = New System.Windows.Forms.Button()
        Me.But_WBash = New System.Windows.Forms.Button()
        Me.But_ModWork = New System.Windows.Forms.Button()
        Me.But_CreKit = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.But_FolBash = New System.Windows.Forms.Button()
        Me.But_FolConf = New System.Windows.Forms.Button()
        Me.But_FolSky = New System.Windows.Forms.Button()
        Me.But_Help = New System.Windows.Forms.Button()
        Me.But_PrefGame = New System.Windows.Forms.Button()
        Me.But_PrefProg = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.But_Smc)
        Me.Panel1.Controls.Add(Me.But_Esp)
        Me.Panel1.Controls.Add(Me.But_Fnis)
        Me.Panel1.Controls.Add(Me.But_Game)
        Me.Panel1.Controls.Add(Me.But_ModOpt)
        Me.Panel1.Controls.Add(Me.But_SetMen)
        Me.Panel1.Controls.Add(Me.But_T5e)
        Me.Panel1.Controls.Add(Me.But_Scr)
        Me.Panel1.Controls.Add(Me.But_Unf)
        Me.Panel1.Controls.Add(Me.But_MulXwm)
        Me.Panel1.Controls.Add(Me.But_WBash)
        Me.Panel1.Controls.Add(Me.But_ModWork)
        Me.Panel1.Controls.Add(Me.But_CreKit)
        Me.Panel1.Location = New System.Drawing.Point(12, 12)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(226, 425)
        Me.Panel1.TabIndex = 1
        '
        'But_Smc
        '
        Me.But_Smc.BackColor = System.Drawing.Color.Transparent
        Me.But_Smc.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.But_Smc.Cursor = System.Windows.Forms.Cursors.Hand
        Me.But_Smc.FlatAppearance.BorderSize = 0
        Me.But_Smc.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.But_Smc.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.But_Smc.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.But_Smc.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.But_Smc.Location = New System.Drawing.Point(3, 29)
        Me.But_Smc.Margin = New System.Windows.Forms.Padding(0)
        Me.But_Smc.Name = "But_Smc"
        Me.But_Smc.Padding = New System.Windows.Forms.Padding(36, 0, 0, 0)
        Me.But_Smc.Size = New System.Drawing.Size(220, 45)
        Me.But_Smc.TabIndex = 4
        Me.But_Smc.Text = "ЗАПУСТИТЬ  ИГРУ  ЧЕРЕЗ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "SKYRIM MEMORY CLEANER "
        Me.But_Smc.UseVisualStyleBackColor = False
        Me.But_Smc.Visible = False
        '
        'But_Esp
        '
        Me.But_Esp.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.But_Esp.Cursor = System.Windows.Forms.Cursors.Hand
        Me.But_Esp.FlatAppearance.BorderSize = 0
        Me.But_Esp.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.But_Esp.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.But_Esp.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.But_Esp.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.But_Esp.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.But_Esp.Location = New System.Drawing.Point(3, 362)
        Me.But_Esp.Margin = New System.Windows.Forms.Padding(0)
        Me.But_Esp.Name = "But_Esp"
        Me.But_Esp.Padding = New System.Windows.Forms.Padding(36, 0, 0, 0)
        Me.But_Esp.Size = New System.Drawing.Size(220, 30)
        Me.But_Esp.TabIndex = 12
        Me.But_Esp.Text = "Запустить Esp Translator"
        Me.But_Esp.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.But_Esp.UseVisualStyleBackColor = True
        '
        'But_Fnis
        '
        Me.But_Fnis.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.But_Fnis.Cursor = System.Windows.Forms.Cursors.Hand
        Me.But_Fnis.FlatAppearance.BorderSize = 0
        Me.But_Fnis.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.But_Fnis.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.But_Fnis.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.But_Fnis.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.But_Fnis.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.But_Fnis.Location = New System.Drawing.Point(3, 330)
        Me.But_Fnis.Margin = New System.Windows.Forms.Padding(0)
        Me.But_Fnis.Name = "But_Fnis"
        Me.But_Fnis.Padding = New System.Windows.Forms.Padding(36, 0, 0, 0)
        Me.But_Fnis.Size = New System.Drawing.Size(220, 30)
        Me.But_Fnis.TabIndex = 11
        Me.But_Fnis.Text = "Запустить FNIS"
        Me.But_Fnis.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.But_Fnis.UseVisualStyleBackColor = True
        '
        'But_Game
        '
        Me.But_Game.BackColor = System.Drawing.Color.Transparent
        Me.But_Game.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.But_Game.FlatAppearance.BorderSize = 0
        Me.But_Game.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.But_Game.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.But_Game.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.But_Game.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.But_Game.Location = New System.Drawing.Point(3, 0)
        Me.But_Game.Margin = New System.Windows.Forms.Padding(0)
        Me.But_Game.Name = "But_Game"
        Me.But_Game.Padding = New System.Windows.Forms.Padding(36, 0, 0, 0)
        Me.But_Game.Size = New System.Drawing.Size(220, 45)
        Me.But_Game.TabIndex = 0
        Me.But_Game.Text = "ЗАПУСТИТЬ ИГРУ"
        Me.But_Game.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.But_Game.UseVisualStyleBackColor = False
        '
        'But_ModOpt
        '
        Me.But_ModOpt.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.But_ModOpt.Cursor = System.Windows.Forms.Cursors.Hand
        Me.But_ModOpt.FlatAppearance.BorderSize = 0
        Me.But_ModOpt.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.But_ModOpt.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.But_ModOpt.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.But_ModOpt.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.But_ModOpt.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.But_ModOpt.Location = New System.Drawing.Point(3, 298)
        Me.But_ModOpt.Margin = New System.Windows.Forms.Padding(0)
        Me.But_ModOpt.Name = "But_ModOpt"
        Me.But_ModOpt.Padding = New System.Windows.Forms.Padding(36, 0, 0, 0)
        Me.But_ModOpt.Size = New System.Drawing.Size(220, 30)
        Me.But_ModOpt.TabIndex = 10
        Me.But_ModOpt.Text = "Запустить Content Optimizer"
        Me.But_ModOpt.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.But_ModOpt.UseVisualStyleBackColor = True
        '
        'But_SetMen
        '
        Me.But_SetMen.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.But_SetMen.Cursor = System.Windows.Forms.Cursors.Hand
        Me.But_SetMen.FlatAppearance.BorderSize = 0
        Me.But_SetMen.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.But_SetMen.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.But_SetMen.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.But_SetMen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.But_SetMen.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.But_SetMen.Location = New System.Drawing.Point(3, 202)
        Me.But_SetMen.Margin = New System.Windows.Forms.Padding(0)
        Me.But_SetMen.Name = "But_SetMen"
        Me.But_SetMen.Padding = New System.Windows.Forms.Padding(36, 0, 0, 0)
        Me.But_SetMen.Size = New System.Drawing.Size(220, 30)
        Me.But_SetMen.TabIndex = 9
        Me.But_SetMen.Text = "Запустить Settings Manager"
        Me.But_SetMen.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.But_SetMen.UseVisualStyleBackColor = True
        '
        'But_T5e
        '
        Me.But_T5e.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.But_T5e.Cursor = System.Windows.Forms.Cursors.Hand
        Me.But_T5e.FlatAppearance.BorderSize = 0
        Me.But_T5e.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.But_T5e.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.But_T5e.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.But_T5e.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.But_T5e.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.But_T5e.Location = New System.Drawing.Point(3, 106)
        Me.But_T5e.Margin = New System.Windows.Forms.Padding(0)
        Me.But_T5e.Name = "But_T5e"
        Me.But_T5e.Padding = New System.Windows.Forms.Padding(36, 0, 0, 0)
        Me.But_T5e.Size = New System.Drawing.Size(220, 30)
        Me.But_T5e.TabIndex = 5
        Me.But_T5e.Text = "Запустить TES5 Edit"
        Me.But_T5e.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.But_T5e.UseVisualStyleBackColor = True
        '
        'But_Scr
        '
        Me.But_Scr.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.But_Scr.Cursor = System.Windows.Forms.Cursors.Hand
        Me.But_Scr.FlatAppearance.BorderSize = 0
        Me.But_Scr.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.But_Scr.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.But_Scr.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.But_Scr.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.But_Scr.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.But_Scr.Location = New System.Drawing.Point(3, 170)
        Me.But_Scr.Margin = New System.Windows.Forms.Padding(0)
        Me.But_Scr.Name = "But_Scr"
        Me.But_Scr.Padding = New System.Windows.Forms.Padding(36, 0, 0, 0)
        Me.But_Scr.Size = New System.Drawing.Size(220, 30)
        Me.But_Scr.TabIndex = 8
        Me.But_Scr.Text = "Запустить Save Cleaner"
        Me.But_Scr.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.But_Scr.UseVisualStyleBackColor = True
        '
        'But_Unf
        '
        Me.But_Unf.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.But_Unf.Cursor = System.Windows.Forms.Cursors.Hand
        Me.But_Unf.FlatAppearance.BorderSize = 0
        Me.But_Unf.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.But_Unf.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.But_Unf.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.But_Unf.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.But_Unf.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.But_Unf.Location = New System.Drawing.Point(3, 234)
        Me.But_Unf.Margin = New System.Windows.Forms.Padding(0)
        Me.But_Unf.Name = "But_Unf"
        Me.But_Unf.Padding = New System.Windows.Forms.Padding(36, 0, 0, 0)
        Me.But_Unf.Size = New System.Drawing.Size(220, 30)
        Me.But_Unf.TabIndex = 7
        Me.But_Unf.Text = "Запустить Unfuzer"
        Me.But_Unf.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.But_Unf.UseVisualStyleBackColor = True
        '
        'But_MulXwm
        '
        Me.But_MulXwm.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.But_MulXwm.Cursor = System.Windows.Forms.Cursors.Hand
        Me.But_MulXwm.FlatAppearance.BorderSize = 0
        Me.But_MulXwm.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.But_MulXwm.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.But_MulXwm.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.But_MulXwm.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.But_MulXwm.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.But_MulXwm.Location = New System.Drawing.Point(3, 266)
        Me.But_MulXwm.Margin = New System.Windows.Forms.Padding(0)
        Me.But_MulXwm.Name = "But_MulXwm"
        Me.But_MulXwm.Padding = New System.Windows.Forms.Padding(36, 0, 0, 0)
        Me.But_MulXwm.Size = New System.Drawing.Size(220, 30)
        Me.But_MulXwm.TabIndex = 6
        Me.But_MulXwm.Text = "Запустить Multi Xwm"
        Me.But_MulXwm.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.But_MulXwm.UseVisualStyleBackColor = True
        '
        'But_WBash
        '
        Me.But_WBash.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.But_WBash.Cursor = System.Windows.Forms.Cursors.Hand
        Me.But_WBash.FlatAppearance.BorderSize = 0
        Me.But_WBash.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.But_WBash.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.But_WBash.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.But_WBash.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.But_WBash.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.But_WBash.Location = New System.Drawing.Point(3, 138)
        Me.But_WBash.Margin = New System.Windows.Forms.Padding(0)
        Me.But_WBash.Name = "But_WBash"
        Me.But_WBash.Padding = New System.Windows.Forms.Padding(36, 0, 0, 0)
        Me.But_WBash.Size = New System.Drawing.Size(220, 30)
        Me.But_WBash.TabIndex = 3
        Me.But_WBash.Text = "Запустить Wrye Bash"
        Me.But_WBash.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.But_WBash.UseVisualStyleBackColor = True
        '
        'But_ModWork
        '
        Me.But_ModWork.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.But_ModWork.FlatAppearance.BorderSize = 0
        Me.But_ModWork.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.But_ModWork.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.But_ModWork.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.But_ModWork.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.But_ModWork.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.But_ModWork.Location = New System.Drawing.Point(3, 392)
        Me.But_ModWork.Margin = New System.Windows.Forms.Padding(0)
        Me.But_ModWork.Name = "But_ModWork"
        Me.But_ModWork.Padding = New System.Windows.Forms.Padding(26, 0, 0, 0)
        Me.But_ModWork.Size = New System.Drawing.Size(220, 30)
        Me.But_ModWork.TabIndex = 2
        Me.But_ModWork.Text = "Запустить Rallevan Mod Worker"
        Me.But_ModWork.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.But_ModWork.UseVisualStyleBackColor = True
        '
        'But_CreKit
        '
        Me.But_CreKit.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.But_CreKit.Cursor = System.Windows.Forms.Cursors.Hand
        Me.But_CreKit.FlatAppearance.BorderSize = 0
        Me.But_CreKit.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.But_CreKit.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.But_CreKit.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.But_CreKit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.But_CreKit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.But_CreKit.Location = New System.Drawing.Point(3, 74)
        Me.But_CreKit.Margin = New System.Windows.Forms.Padding(0)
        Me.But_CreKit.Name = "But_CreKit"
        Me.But_CreKit.Padding = New System.Windows.Forms.Padding(36, 0, 0, 0)
        Me.But_CreKit.Size = New System.Drawing.Size(220, 30)
        Me.But_CreKit.TabIndex = 1
        Me.But_CreKit.Text = "Запустить Creation Kit"
        Me.But_CreKit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.But_CreKit.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel2.Controls.Add(Me.But_FolBash)
        Me.Panel2.Controls.Add(Me.But_FolConf)
        Me.Panel2.Controls.Add(Me.But_FolSky)
        Me.Panel2.Controls.Add(Me.But_Help)
        Me.Panel2.Controls.Add(Me.But_PrefGame)
        Me.Panel2.Controls.Add(Me.But_PrefProg)
        Me.Panel2.Location = New System.Drawing.Point(524, 12)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(96, 64)
        Me.Panel2.TabIndex = 2
        '
        'But_FolBash
        '
        Me.But_FolBash.BackColor = System.Drawing.Color.Transparent
        Me.But_FolBash.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.But_FolBash.Cursor = System.Windows.Forms.Cursors.Hand
        Me.But_FolBash.FlatAppearance.BorderSize = 0
        Me.But_FolBash.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.But_FolBash.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.But_FolBash.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.But_FolBash.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.But_FolBash.Location = New System.Drawing.Point(67, 35)
        Me.But_FolBash.Name = "But_FolBash"
        Me.But_FolBash.Size = New System.Drawing.Size(26, 26)
        Me.But_FolBash.TabIndex = 3
        Me.ToolTip1.SetToolTip(Me.But_FolBash, "Открыть папку Bash Installers")
        Me.But_FolBash.UseVisualStyleBackColor = False
        '
        'But_FolConf
        '
        Me.But_FolConf.BackColor = System.Drawing.Color.Transparent
        Me.But_FolConf.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.But_FolConf.Cursor = System.Windows.Forms.Cursors.Hand
        Me.But_FolConf.FlatAppearance.BorderSize = 0
        Me.But_FolConf.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.But_FolConf.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.But_FolConf.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.But_FolConf.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.But_FolConf.Location = New System.Drawing.Point(35, 35)
        Me.But_FolConf.Name = "But_FolConf"
        Me.But_FolConf.Size = New System.Drawing.Size(26, 26)
        Me.But_FolConf.TabIndex = 4
        Me.ToolTip1.SetToolTip(Me.But_FolConf, "Открыть папку в моих документах")
        Me.But_FolConf.UseVisualStyleBackColor = False
        '
        'But_FolSky
        '
        Me.But_FolSky.BackColor = System.Drawing.Color.Transparent
        Me.But_FolSky.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.But_FolSky.Cursor = System.Windows.Forms.Cursors.Hand
        Me.But_FolSky.FlatAppearance.BorderSize = 0
        Me.But_FolSky.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.But_FolSky.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.But_FolSky.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.But_FolSky.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.But_FolSky.Location = New System.Drawing.Point(3, 35)
        Me.But_FolSky.Name = "But_FolSky"
        Me.But_FolSky.Size = New System.Drawing.Size(26, 26)
        Me.But_FolSky.TabIndex = 5
        Me.ToolTip1.SetToolTip(Me.But_FolSky, "Открыть папку игры")
        Me.But_FolSky.UseVisualStyleBackColor = False
        '
        'But_Help
        '
        Me.But_Help.BackColor = System.Drawing.Color.Transparent
        Me.But_Help.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.But_Help.Cursor = System.Windows.Forms.Cursors.Hand
        Me.But_Help.FlatAppearance.BorderSize = 0
        Me.But_Help.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.But_Help.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.But_Help.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.But_Help.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.But_Help.Location = New System.Drawing.Point(3, 3)
        Me.But_Help.Name = "But_Help"
        Me.But_Help.Size = New System.Drawing.Size(26, 26)
        Me.But_Help.TabIndex = 2
        Me.ToolTip1.SetToolTip(Me.But_Help, "Открыть страницу программы на Modgames.net")
        Me.But_Help.UseVisualStyleBackColor = False
        '
        'But_PrefGame
        '
        Me.But_PrefGame.BackColor = System.Drawing.Color.Transparent
        Me.But_PrefGame.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.But_PrefGame.Cursor = System.Windows.Forms.Cursors.Hand
        Me.But_PrefGame.FlatAppearance.BorderSize = 0
        Me.But_PrefGame.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.But_PrefGame.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.But_PrefGame.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.But_PrefGame.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.But_PrefGame.Location = New System.Drawing.Point(35, 3)
        Me.But_PrefGame.Name = "But_PrefGame"
        Me.But_PrefGame.Size = New System.Drawing.Size(26, 26)
        Me.But_PrefGame.TabIndex = 1
        Me.But_PrefGame.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.ToolTip1.SetToolTip(Me.But_PrefGame, "Открыть конфигуратор игры")
        Me.But_PrefGame.UseVisualStyleBackColor = False
        '
        'But_PrefProg
        '
        Me.But_PrefProg.BackColor = System.Drawing.Color.Transparent
        Me.But_PrefProg.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.But_PrefProg.Cursor = System.Windows.Forms.Cursors.Hand
        Me.But_PrefProg.FlatAppearance.BorderSize = 0
        Me.But_PrefProg.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.But_PrefProg.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.But_PrefProg.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.But_PrefProg.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.But_PrefProg.Location = New System.Drawing.Point(67, 3)
        Me.But_PrefProg.Name = "But_PrefProg"
        Me.But_PrefProg.Size = New System.Drawing.Size(26, 26)
        Me.But_PrefProg.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.But_PrefProg, "Открыть настройки программы")
        Me.But_PrefProg.UseVisualStyleBackColor = False
        '
        'ToolTip1
        '
        Me.ToolTip1.IsBalloon = True
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'Form1
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(632, 449)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Skyrim Launcher от Rallevan"
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents But_PrefProg As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents But_ModWork As System.Windows.Forms.Button
    Friend WithEvents But_CreKit As System.Windows.Forms.Button
    Friend WithEvents But_Game As System.Windows.Forms.Button
    Friend WithEvents But_WBash As System.Windows.Forms.Button
    Friend WithEvents But_Smc As System.Windows.Forms.Button
    Friend WithEvents But_ModOpt As System.Windows.Forms.Button
    Friend WithEvents But_SetMen As System.Windows.Forms.Button
    Friend WithEvents But_Scr As System.Windows.Forms.Button
    Friend WithEvents But_Unf As System.Windows.Forms.Button
    Friend WithEvents But_MulXwm As System.Windows.Forms.Button
    Friend WithEvents But_T5e As System.Windows.Forms.Button
    Friend WithEvents But_Fnis As System.Windows.Forms.Button
    Friend WithEvents But_Esp As System.Windows.Forms.Button
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents But_PrefGame As System.Windows.Forms.Button
    Friend WithEvents But_Help As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents But_FolBash As System.Windows.Forms.Button
    Friend WithEvents But_FolSky As System.Windows.Forms.Button
    Friend WithEvents But_FolConf As System.Windows.Forms.Button

End Class
