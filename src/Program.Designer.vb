<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Program
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Program))
        Me.SteamIDButton = New System.Windows.Forms.Button()
        Me.SteamLinkiTextYanlış = New System.Windows.Forms.TextBox()
        Me.SteamIDTextYeni = New System.Windows.Forms.TextBox()
        Me.SteamIDTextEski = New System.Windows.Forms.TextBox()
        Me.EskiSteamID = New System.Windows.Forms.RadioButton()
        Me.YeniSteamID = New System.Windows.Forms.RadioButton()
        Me.SteamLinkiText = New System.Windows.Forms.TextBox()
        Me.SteamAdıLabeli = New System.Windows.Forms.Label()
        Me.SteamLinkiLabel = New System.Windows.Forms.Label()
        Me.Yapıştır = New System.Windows.Forms.Button()
        Me.Yapistir = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.AdminOption = New System.Windows.Forms.RadioButton()
        Me.SunucuYardımcısıOption = New System.Windows.Forms.RadioButton()
        Me.SteamArkadaşEkleButton = New System.Windows.Forms.Button()
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser()
        Me.WebBrowser2 = New System.Windows.Forms.WebBrowser()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.SteamLinkiTimerYanlışDoğrulama = New System.Windows.Forms.Timer(Me.components)
        Me.SteamLinkiTimerYanlış = New System.Windows.Forms.Timer(Me.components)
        Me.BilgiLabel = New System.Windows.Forms.Label()
        Me.SteamIDLabel = New System.Windows.Forms.Label()
        Me.SteamIDLabeli = New System.Windows.Forms.Label()
        Me.SteamID64Labeli = New System.Windows.Forms.Label()
        Me.ProfilLinkiLabeli = New System.Windows.Forms.Label()
        Me.SteamAdıLabel = New System.Windows.Forms.Label()
        Me.SteamID64Label = New System.Windows.Forms.Label()
        Me.ProfilLinkiLabel = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'SteamIDButton
        '
        Me.SteamIDButton.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.SteamIDButton.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.SteamIDButton.Location = New System.Drawing.Point(203, 74)
        Me.SteamIDButton.Name = "SteamIDButton"
        Me.SteamIDButton.Size = New System.Drawing.Size(216, 29)
        Me.SteamIDButton.TabIndex = 59
        Me.SteamIDButton.Text = "Ara"
        Me.SteamIDButton.UseVisualStyleBackColor = True
        '
        'SteamLinkiTextYanlış
        '
        Me.SteamLinkiTextYanlış.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.SteamLinkiTextYanlış.Location = New System.Drawing.Point(1035, 13)
        Me.SteamLinkiTextYanlış.Multiline = True
        Me.SteamLinkiTextYanlış.Name = "SteamLinkiTextYanlış"
        Me.SteamLinkiTextYanlış.Size = New System.Drawing.Size(155, 25)
        Me.SteamLinkiTextYanlış.TabIndex = 49
        '
        'SteamIDTextYeni
        '
        Me.SteamIDTextYeni.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.SteamIDTextYeni.Location = New System.Drawing.Point(874, 13)
        Me.SteamIDTextYeni.Multiline = True
        Me.SteamIDTextYeni.Name = "SteamIDTextYeni"
        Me.SteamIDTextYeni.Size = New System.Drawing.Size(155, 25)
        Me.SteamIDTextYeni.TabIndex = 48
        Me.SteamIDTextYeni.Text = "SteamIDText"
        '
        'SteamIDTextEski
        '
        Me.SteamIDTextEski.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.SteamIDTextEski.Location = New System.Drawing.Point(713, 13)
        Me.SteamIDTextEski.Multiline = True
        Me.SteamIDTextEski.Name = "SteamIDTextEski"
        Me.SteamIDTextEski.Size = New System.Drawing.Size(155, 25)
        Me.SteamIDTextEski.TabIndex = 47
        Me.SteamIDTextEski.Text = "SteamIDText"
        '
        'EskiSteamID
        '
        Me.EskiSteamID.AutoSize = True
        Me.EskiSteamID.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.EskiSteamID.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.EskiSteamID.Location = New System.Drawing.Point(335, 42)
        Me.EskiSteamID.Name = "EskiSteamID"
        Me.EskiSteamID.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.EskiSteamID.Size = New System.Drawing.Size(129, 24)
        Me.EskiSteamID.TabIndex = 43
        Me.EskiSteamID.Text = "Eski Steam ID"
        Me.EskiSteamID.UseVisualStyleBackColor = True
        '
        'YeniSteamID
        '
        Me.YeniSteamID.AutoSize = True
        Me.YeniSteamID.Checked = True
        Me.YeniSteamID.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.YeniSteamID.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.YeniSteamID.Location = New System.Drawing.Point(137, 42)
        Me.YeniSteamID.Name = "YeniSteamID"
        Me.YeniSteamID.Size = New System.Drawing.Size(131, 24)
        Me.YeniSteamID.TabIndex = 42
        Me.YeniSteamID.TabStop = True
        Me.YeniSteamID.Text = "Yeni Steam ID"
        Me.YeniSteamID.UseVisualStyleBackColor = True
        '
        'SteamLinkiText
        '
        Me.SteamLinkiText.Font = New System.Drawing.Font("Microsoft YaHei", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SteamLinkiText.Location = New System.Drawing.Point(150, 9)
        Me.SteamLinkiText.Name = "SteamLinkiText"
        Me.SteamLinkiText.Size = New System.Drawing.Size(317, 23)
        Me.SteamLinkiText.TabIndex = 37
        Me.SteamLinkiText.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'SteamAdıLabeli
        '
        Me.SteamAdıLabeli.AutoSize = True
        Me.SteamAdıLabeli.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold)
        Me.SteamAdıLabeli.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.SteamAdıLabeli.Location = New System.Drawing.Point(28, 147)
        Me.SteamAdıLabeli.Name = "SteamAdıLabeli"
        Me.SteamAdıLabeli.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SteamAdıLabeli.Size = New System.Drawing.Size(126, 25)
        Me.SteamAdıLabeli.TabIndex = 32
        Me.SteamAdıLabeli.Text = "Steam Adı:"
        '
        'SteamLinkiLabel
        '
        Me.SteamLinkiLabel.AutoSize = True
        Me.SteamLinkiLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold)
        Me.SteamLinkiLabel.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.SteamLinkiLabel.Location = New System.Drawing.Point(12, 9)
        Me.SteamLinkiLabel.Name = "SteamLinkiLabel"
        Me.SteamLinkiLabel.Size = New System.Drawing.Size(142, 25)
        Me.SteamLinkiLabel.TabIndex = 31
        Me.SteamLinkiLabel.Text = "Steam Linki:"
        '
        'Yapıştır
        '
        Me.Yapıştır.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Yapıştır.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Yapıştır.Location = New System.Drawing.Point(473, 7)
        Me.Yapıştır.Name = "Yapıştır"
        Me.Yapıştır.Size = New System.Drawing.Size(103, 25)
        Me.Yapıştır.TabIndex = 68
        Me.Yapıştır.Text = "Yapıştır"
        Me.Yapıştır.UseVisualStyleBackColor = True
        '
        'Yapistir
        '
        Me.Yapistir.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Yapistir.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Yapistir.Location = New System.Drawing.Point(353, 12)
        Me.Yapistir.Name = "Yapistir"
        Me.Yapistir.Size = New System.Drawing.Size(108, 29)
        Me.Yapistir.TabIndex = 68
        Me.Yapistir.Text = "Yetkfgvfgfgufgu"
        Me.Yapistir.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Button3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button3.Location = New System.Drawing.Point(353, 139)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(108, 29)
        Me.Button3.TabIndex = 69
        Me.Button3.Text = "Yetkisi"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'AdminOption
        '
        Me.AdminOption.AutoSize = True
        Me.AdminOption.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.AdminOption.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.AdminOption.Location = New System.Drawing.Point(284, 53)
        Me.AdminOption.Name = "AdminOption"
        Me.AdminOption.Size = New System.Drawing.Size(129, 24)
        Me.AdminOption.TabIndex = 43
        Me.AdminOption.Text = "Eski Steam ID"
        Me.AdminOption.UseVisualStyleBackColor = True
        '
        'SunucuYardımcısıOption
        '
        Me.SunucuYardımcısıOption.AutoSize = True
        Me.SunucuYardımcısıOption.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.SunucuYardımcısıOption.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.SunucuYardımcısıOption.Location = New System.Drawing.Point(52, 53)
        Me.SunucuYardımcısıOption.Name = "SunucuYardımcısıOption"
        Me.SunucuYardımcısıOption.Size = New System.Drawing.Size(131, 24)
        Me.SunucuYardımcısıOption.TabIndex = 42
        Me.SunucuYardımcısıOption.Text = "Yeni Steam ID"
        Me.SunucuYardımcısıOption.UseVisualStyleBackColor = True
        '
        'SteamArkadaşEkleButton
        '
        Me.SteamArkadaşEkleButton.Enabled = False
        Me.SteamArkadaşEkleButton.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.SteamArkadaşEkleButton.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.SteamArkadaşEkleButton.Location = New System.Drawing.Point(203, 276)
        Me.SteamArkadaşEkleButton.Name = "SteamArkadaşEkleButton"
        Me.SteamArkadaşEkleButton.Size = New System.Drawing.Size(216, 29)
        Me.SteamArkadaşEkleButton.TabIndex = 71
        Me.SteamArkadaşEkleButton.Text = "Arkadaşlık İsteği Gönder"
        Me.SteamArkadaşEkleButton.UseVisualStyleBackColor = True
        '
        'WebBrowser1
        '
        Me.WebBrowser1.Location = New System.Drawing.Point(48, 445)
        Me.WebBrowser1.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.WebBrowser1.Size = New System.Drawing.Size(25, 26)
        Me.WebBrowser1.TabIndex = 72
        '
        'WebBrowser2
        '
        Me.WebBrowser2.Location = New System.Drawing.Point(17, 445)
        Me.WebBrowser2.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser2.Name = "WebBrowser2"
        Me.WebBrowser2.Size = New System.Drawing.Size(25, 26)
        Me.WebBrowser2.TabIndex = 74
        '
        'Timer1
        '
        Me.Timer1.Interval = 1
        '
        'Timer2
        '
        Me.Timer2.Interval = 1
        '
        'SteamLinkiTimerYanlışDoğrulama
        '
        Me.SteamLinkiTimerYanlışDoğrulama.Interval = 1
        '
        'SteamLinkiTimerYanlış
        '
        Me.SteamLinkiTimerYanlış.Enabled = True
        Me.SteamLinkiTimerYanlış.Interval = 1
        '
        'BilgiLabel
        '
        Me.BilgiLabel.Font = New System.Drawing.Font("Modern No. 20", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BilgiLabel.ForeColor = System.Drawing.SystemColors.Info
        Me.BilgiLabel.Location = New System.Drawing.Point(12, 118)
        Me.BilgiLabel.Name = "BilgiLabel"
        Me.BilgiLabel.Size = New System.Drawing.Size(564, 18)
        Me.BilgiLabel.TabIndex = 76
        Me.BilgiLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SteamIDLabel
        '
        Me.SteamIDLabel.Font = New System.Drawing.Font("Microsoft YaHei", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.SteamIDLabel.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.SteamIDLabel.Location = New System.Drawing.Point(150, 177)
        Me.SteamIDLabel.Name = "SteamIDLabel"
        Me.SteamIDLabel.Size = New System.Drawing.Size(426, 25)
        Me.SteamIDLabel.TabIndex = 77
        Me.SteamIDLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SteamIDLabeli
        '
        Me.SteamIDLabeli.AutoSize = True
        Me.SteamIDLabeli.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold)
        Me.SteamIDLabeli.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.SteamIDLabeli.Location = New System.Drawing.Point(47, 177)
        Me.SteamIDLabeli.Name = "SteamIDLabeli"
        Me.SteamIDLabeli.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SteamIDLabeli.Size = New System.Drawing.Size(107, 25)
        Me.SteamIDLabeli.TabIndex = 78
        Me.SteamIDLabeli.Text = "SteamID:"
        '
        'SteamID64Labeli
        '
        Me.SteamID64Labeli.AutoSize = True
        Me.SteamID64Labeli.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold)
        Me.SteamID64Labeli.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.SteamID64Labeli.Location = New System.Drawing.Point(21, 207)
        Me.SteamID64Labeli.Name = "SteamID64Labeli"
        Me.SteamID64Labeli.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SteamID64Labeli.Size = New System.Drawing.Size(133, 25)
        Me.SteamID64Labeli.TabIndex = 79
        Me.SteamID64Labeli.Text = "SteamID64:"
        '
        'ProfilLinkiLabeli
        '
        Me.ProfilLinkiLabeli.AutoSize = True
        Me.ProfilLinkiLabeli.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold)
        Me.ProfilLinkiLabeli.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ProfilLinkiLabeli.Location = New System.Drawing.Point(23, 237)
        Me.ProfilLinkiLabeli.Name = "ProfilLinkiLabeli"
        Me.ProfilLinkiLabeli.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ProfilLinkiLabeli.Size = New System.Drawing.Size(131, 25)
        Me.ProfilLinkiLabeli.TabIndex = 80
        Me.ProfilLinkiLabeli.Text = "Profil Linki:"
        '
        'SteamAdıLabel
        '
        Me.SteamAdıLabel.Font = New System.Drawing.Font("Microsoft YaHei", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.SteamAdıLabel.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.SteamAdıLabel.Location = New System.Drawing.Point(150, 147)
        Me.SteamAdıLabel.Name = "SteamAdıLabel"
        Me.SteamAdıLabel.Size = New System.Drawing.Size(426, 25)
        Me.SteamAdıLabel.TabIndex = 81
        Me.SteamAdıLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SteamID64Label
        '
        Me.SteamID64Label.Font = New System.Drawing.Font("Microsoft YaHei", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.SteamID64Label.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.SteamID64Label.Location = New System.Drawing.Point(150, 207)
        Me.SteamID64Label.Name = "SteamID64Label"
        Me.SteamID64Label.Size = New System.Drawing.Size(426, 25)
        Me.SteamID64Label.TabIndex = 82
        Me.SteamID64Label.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ProfilLinkiLabel
        '
        Me.ProfilLinkiLabel.Font = New System.Drawing.Font("Microsoft YaHei", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.ProfilLinkiLabel.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.ProfilLinkiLabel.Location = New System.Drawing.Point(150, 237)
        Me.ProfilLinkiLabel.Name = "ProfilLinkiLabel"
        Me.ProfilLinkiLabel.Size = New System.Drawing.Size(426, 25)
        Me.ProfilLinkiLabel.TabIndex = 83
        Me.ProfilLinkiLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Program
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(588, 316)
        Me.Controls.Add(Me.ProfilLinkiLabel)
        Me.Controls.Add(Me.SteamID64Label)
        Me.Controls.Add(Me.SteamAdıLabel)
        Me.Controls.Add(Me.ProfilLinkiLabeli)
        Me.Controls.Add(Me.SteamID64Labeli)
        Me.Controls.Add(Me.SteamIDLabeli)
        Me.Controls.Add(Me.SteamIDLabel)
        Me.Controls.Add(Me.BilgiLabel)
        Me.Controls.Add(Me.WebBrowser2)
        Me.Controls.Add(Me.WebBrowser1)
        Me.Controls.Add(Me.SteamArkadaşEkleButton)
        Me.Controls.Add(Me.Yapıştır)
        Me.Controls.Add(Me.SteamIDButton)
        Me.Controls.Add(Me.SteamLinkiTextYanlış)
        Me.Controls.Add(Me.SteamIDTextYeni)
        Me.Controls.Add(Me.SteamIDTextEski)
        Me.Controls.Add(Me.EskiSteamID)
        Me.Controls.Add(Me.YeniSteamID)
        Me.Controls.Add(Me.SteamLinkiText)
        Me.Controls.Add(Me.SteamAdıLabeli)
        Me.Controls.Add(Me.SteamLinkiLabel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Program"
        Me.Text = "Steam ID Finder"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents SteamLinkiTextYanlış As TextBox
    Friend WithEvents SteamIDTextYeni As TextBox
    Friend WithEvents SteamIDTextEski As TextBox
    Friend WithEvents AdminOption As RadioButton
    Friend WithEvents SunucuYardımcısıOption As RadioButton
    Friend WithEvents SteamLinkiText As TextBox
    Friend WithEvents SteamAdıLabeli As Label
    Friend WithEvents SteamLinkiLabel As Label
    Friend WithEvents Button2 As Button
    Friend WithEvents Button3 As Button
    Friend WithEvents SteamIDButton As Button
    Friend WithEvents EskiSteamID As RadioButton
    Friend WithEvents YeniSteamID As RadioButton
    Friend WithEvents Yapıştır As Button
    Friend WithEvents Yapistir As Button
    Friend WithEvents SteamArkadaşEkleButton As Button
    Friend WithEvents WebBrowser1 As WebBrowser
    Friend WithEvents WebBrowser2 As WebBrowser
    Friend WithEvents Timer1 As Timer
    Friend WithEvents Timer2 As Timer
    Friend WithEvents SteamLinkiTimerYanlışDoğrulama As Timer
    Friend WithEvents SteamLinkiTimerYanlış As Timer
    Friend WithEvents BilgiLabel As Label
    Friend WithEvents SteamIDLabel As Label
    Friend WithEvents SteamIDLabeli As Label
    Friend WithEvents SteamID64Labeli As Label
    Friend WithEvents ProfilLinkiLabeli As Label
    Friend WithEvents SteamAdıLabel As Label
    Friend WithEvents SteamID64Label As Label
    Friend WithEvents ProfilLinkiLabel As Label
End Class
