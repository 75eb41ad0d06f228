<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SaveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PasteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TraceRouteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.toolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.Lo = New System.Windows.Forms.Label
        Me.La = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.IsProxy = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Population = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.TimeZone = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.WorldSection = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.Nationality = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.CapitalCity = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.CityCode = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.City = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.RegionCode = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Region1 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.CountryCode = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Country = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.IP = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.CurrencyCode = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Currency = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser
        Me.InfoCollector = New System.Windows.Forms.Timer(Me.components)
        Me.Label1 = New System.Windows.Forms.Label
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(309, 24)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SaveToolStripMenuItem, Me.PasteToolStripMenuItem, Me.TraceRouteToolStripMenuItem, Me.AboutToolStripMenuItem, Me.toolStripSeparator1, Me.ExitToolStripMenuItem})
        Me.FileToolStripMenuItem.AutoSize = False
        Me.FileToolStripMenuItem.ForeColor = System.Drawing.Color.Lime
        Me.FileToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Lime
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(283, 20)
        Me.FileToolStripMenuItem.Text = "Click Here To Save All Information To A .Text File !"
        '
        'SaveToolStripMenuItem
        '
        Me.SaveToolStripMenuItem.BackColor = System.Drawing.Color.Lime
        Me.SaveToolStripMenuItem.Image = CType(resources.GetObject("SaveToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SaveToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.SaveToolStripMenuItem.Name = "SaveToolStripMenuItem"
        Me.SaveToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.SaveToolStripMenuItem.Size = New System.Drawing.Size(168, 22)
        Me.SaveToolStripMenuItem.Text = "&Save to txt"
        '
        'PasteToolStripMenuItem
        '
        Me.PasteToolStripMenuItem.BackColor = System.Drawing.Color.Lime
        Me.PasteToolStripMenuItem.Name = "PasteToolStripMenuItem"
        Me.PasteToolStripMenuItem.Size = New System.Drawing.Size(168, 22)
        Me.PasteToolStripMenuItem.Text = "&Paste"
        '
        'TraceRouteToolStripMenuItem
        '
        Me.TraceRouteToolStripMenuItem.BackColor = System.Drawing.Color.Lime
        Me.TraceRouteToolStripMenuItem.Name = "TraceRouteToolStripMenuItem"
        Me.TraceRouteToolStripMenuItem.Size = New System.Drawing.Size(168, 22)
        Me.TraceRouteToolStripMenuItem.Text = "&Trace Route"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.BackColor = System.Drawing.Color.Lime
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(168, 22)
        Me.AboutToolStripMenuItem.Text = "&About"
        '
        'toolStripSeparator1
        '
        Me.toolStripSeparator1.BackColor = System.Drawing.Color.Lime
        Me.toolStripSeparator1.Name = "toolStripSeparator1"
        Me.toolStripSeparator1.Size = New System.Drawing.Size(165, 6)
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.BackColor = System.Drawing.Color.Lime
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(168, 22)
        Me.ExitToolStripMenuItem.Text = "E&xit"
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.Color.Black
        Me.TextBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox1.ForeColor = System.Drawing.Color.Lime
        Me.TextBox1.Location = New System.Drawing.Point(13, 27)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(171, 20)
        Me.TextBox1.TabIndex = 1
        Me.TextBox1.Text = "IP TO TRACE"
        '
        'Button1
        '
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.ForeColor = System.Drawing.Color.Lime
        Me.Button1.Location = New System.Drawing.Point(190, 24)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(89, 23)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "GRAB INFO"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Lo
        '
        Me.Lo.AutoSize = True
        Me.Lo.Location = New System.Drawing.Point(272, 219)
        Me.Lo.Name = "Lo"
        Me.Lo.Size = New System.Drawing.Size(0, 13)
        Me.Lo.TabIndex = 32
        '
        'La
        '
        Me.La.AutoSize = True
        Me.La.Location = New System.Drawing.Point(223, 219)
        Me.La.Name = "La"
        Me.La.Size = New System.Drawing.Size(0, 13)
        Me.La.TabIndex = 31
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.ForeColor = System.Drawing.Color.Lime
        Me.Label19.Location = New System.Drawing.Point(135, 219)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(98, 13)
        Me.Label19.TabIndex = 30
        Me.Label19.Text = "Cordinates(La/Lo) :"
        '
        'IsProxy
        '
        Me.IsProxy.AutoSize = True
        Me.IsProxy.Location = New System.Drawing.Point(68, 219)
        Me.IsProxy.Name = "IsProxy"
        Me.IsProxy.Size = New System.Drawing.Size(0, 13)
        Me.IsProxy.TabIndex = 29
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.ForeColor = System.Drawing.Color.Lime
        Me.Label21.Location = New System.Drawing.Point(12, 219)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(50, 13)
        Me.Label21.TabIndex = 28
        Me.Label21.Text = "Is Proxy :"
        '
        'Population
        '
        Me.Population.AutoSize = True
        Me.Population.Location = New System.Drawing.Point(76, 194)
        Me.Population.Name = "Population"
        Me.Population.Size = New System.Drawing.Size(0, 13)
        Me.Population.TabIndex = 27
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.ForeColor = System.Drawing.Color.Lime
        Me.Label23.Location = New System.Drawing.Point(12, 194)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(63, 13)
        Me.Label23.TabIndex = 26
        Me.Label23.Text = "Population :"
        '
        'TimeZone
        '
        Me.TimeZone.AutoSize = True
        Me.TimeZone.Location = New System.Drawing.Point(217, 170)
        Me.TimeZone.Name = "TimeZone"
        Me.TimeZone.Size = New System.Drawing.Size(0, 13)
        Me.TimeZone.TabIndex = 25
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.ForeColor = System.Drawing.Color.Lime
        Me.Label25.Location = New System.Drawing.Point(153, 170)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(64, 13)
        Me.Label25.TabIndex = 24
        Me.Label25.Text = "Time Zone :"
        '
        'WorldSection
        '
        Me.WorldSection.AutoSize = True
        Me.WorldSection.Location = New System.Drawing.Point(96, 170)
        Me.WorldSection.Name = "WorldSection"
        Me.WorldSection.Size = New System.Drawing.Size(0, 13)
        Me.WorldSection.TabIndex = 23
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.ForeColor = System.Drawing.Color.Lime
        Me.Label27.Location = New System.Drawing.Point(10, 170)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(80, 13)
        Me.Label27.TabIndex = 22
        Me.Label27.Text = "World Section :"
        '
        'Nationality
        '
        Me.Nationality.AutoSize = True
        Me.Nationality.Location = New System.Drawing.Point(199, 144)
        Me.Nationality.Name = "Nationality"
        Me.Nationality.Size = New System.Drawing.Size(0, 13)
        Me.Nationality.TabIndex = 21
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.ForeColor = System.Drawing.Color.Lime
        Me.Label29.Location = New System.Drawing.Point(135, 144)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(62, 13)
        Me.Label29.TabIndex = 20
        Me.Label29.Text = "Nationality :"
        '
        'CapitalCity
        '
        Me.CapitalCity.AutoSize = True
        Me.CapitalCity.Location = New System.Drawing.Point(199, 119)
        Me.CapitalCity.Name = "CapitalCity"
        Me.CapitalCity.Size = New System.Drawing.Size(0, 13)
        Me.CapitalCity.TabIndex = 19
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.ForeColor = System.Drawing.Color.Lime
        Me.Label31.Location = New System.Drawing.Point(135, 119)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(65, 13)
        Me.Label31.TabIndex = 18
        Me.Label31.Text = "Capital City :"
        '
        'CityCode
        '
        Me.CityCode.AutoSize = True
        Me.CityCode.Location = New System.Drawing.Point(203, 194)
        Me.CityCode.Name = "CityCode"
        Me.CityCode.Size = New System.Drawing.Size(0, 13)
        Me.CityCode.TabIndex = 17
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.ForeColor = System.Drawing.Color.Lime
        Me.Label17.Location = New System.Drawing.Point(139, 194)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(58, 13)
        Me.Label17.TabIndex = 16
        Me.Label17.Text = "City Code :"
        '
        'City
        '
        Me.City.AutoSize = True
        Me.City.Location = New System.Drawing.Point(44, 144)
        Me.City.Name = "City"
        Me.City.Size = New System.Drawing.Size(0, 13)
        Me.City.TabIndex = 15
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.ForeColor = System.Drawing.Color.Lime
        Me.Label15.Location = New System.Drawing.Point(12, 144)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(30, 13)
        Me.Label15.TabIndex = 14
        Me.Label15.Text = "City :"
        '
        'RegionCode
        '
        Me.RegionCode.AutoSize = True
        Me.RegionCode.Location = New System.Drawing.Point(217, 90)
        Me.RegionCode.Name = "RegionCode"
        Me.RegionCode.Size = New System.Drawing.Size(0, 13)
        Me.RegionCode.TabIndex = 13
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.ForeColor = System.Drawing.Color.Lime
        Me.Label13.Location = New System.Drawing.Point(142, 90)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(75, 13)
        Me.Label13.TabIndex = 12
        Me.Label13.Text = "Region Code :"
        '
        'Region1
        '
        Me.Region1.AutoSize = True
        Me.Region1.Location = New System.Drawing.Point(54, 119)
        Me.Region1.Name = "Region1"
        Me.Region1.Size = New System.Drawing.Size(0, 13)
        Me.Region1.TabIndex = 11
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.ForeColor = System.Drawing.Color.Lime
        Me.Label11.Location = New System.Drawing.Point(10, 119)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(47, 13)
        Me.Label11.TabIndex = 10
        Me.Label11.Text = "Region :"
        '
        'CountryCode
        '
        Me.CountryCode.AutoSize = True
        Me.CountryCode.Location = New System.Drawing.Point(85, 90)
        Me.CountryCode.Name = "CountryCode"
        Me.CountryCode.Size = New System.Drawing.Size(0, 13)
        Me.CountryCode.TabIndex = 9
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.ForeColor = System.Drawing.Color.Lime
        Me.Label9.Location = New System.Drawing.Point(10, 90)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(77, 13)
        Me.Label9.TabIndex = 8
        Me.Label9.Text = "Country Code :"
        '
        'Country
        '
        Me.Country.AutoSize = True
        Me.Country.Location = New System.Drawing.Point(187, 61)
        Me.Country.Name = "Country"
        Me.Country.Size = New System.Drawing.Size(0, 13)
        Me.Country.TabIndex = 7
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.ForeColor = System.Drawing.Color.Lime
        Me.Label7.Location = New System.Drawing.Point(135, 61)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(49, 13)
        Me.Label7.TabIndex = 6
        Me.Label7.Text = "Country :"
        '
        'IP
        '
        Me.IP.AutoSize = True
        Me.IP.ForeColor = System.Drawing.Color.Lime
        Me.IP.Location = New System.Drawing.Point(41, 61)
        Me.IP.Name = "IP"
        Me.IP.Size = New System.Drawing.Size(0, 13)
        Me.IP.TabIndex = 5
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.Color.Lime
        Me.Label4.Location = New System.Drawing.Point(12, 61)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(23, 13)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "IP :"
        '
        'CurrencyCode
        '
        Me.CurrencyCode.AutoSize = True
        Me.CurrencyCode.Location = New System.Drawing.Point(223, 246)
        Me.CurrencyCode.Name = "CurrencyCode"
        Me.CurrencyCode.Size = New System.Drawing.Size(0, 13)
        Me.CurrencyCode.TabIndex = 3
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.Color.Lime
        Me.Label5.Location = New System.Drawing.Point(134, 246)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(83, 13)
        Me.Label5.TabIndex = 2
        Me.Label5.Text = "Currency Code :"
        '
        'Currency
        '
        Me.Currency.AutoSize = True
        Me.Currency.Location = New System.Drawing.Point(68, 246)
        Me.Currency.Name = "Currency"
        Me.Currency.Size = New System.Drawing.Size(0, 13)
        Me.Currency.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.Lime
        Me.Label2.Location = New System.Drawing.Point(12, 246)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(55, 13)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Currency :"
        '
        'WebBrowser1
        '
        Me.WebBrowser1.Location = New System.Drawing.Point(425, 32)
        Me.WebBrowser1.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.WebBrowser1.Size = New System.Drawing.Size(287, 287)
        Me.WebBrowser1.TabIndex = 4
        '
        'InfoCollector
        '
        Me.InfoCollector.Interval = 1000
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(5, 275)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(292, 13)
        Me.Label1.TabIndex = 33
        Me.Label1.Text = "Synefen ISP Tracer Created By Torlelio For Hackforums.Net"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.ClientSize = New System.Drawing.Size(309, 288)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.CurrencyCode)
        Me.Controls.Add(Me.Lo)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.WebBrowser1)
        Me.Controls.Add(Me.Currency)
        Me.Controls.Add(Me.La)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.IsProxy)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.CityCode)
        Me.Controls.Add(Me.Population)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.TimeZone)
        Me.Controls.Add(Me.IP)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.WorldSection)
        Me.Controls.Add(Me.Country)
        Me.Controls.Add(Me.Label27)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Nationality)
        Me.Controls.Add(Me.CountryCode)
        Me.Controls.Add(Me.Label29)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.CapitalCity)
        Me.Controls.Add(Me.Region1)
        Me.Controls.Add(Me.City)
        Me.Controls.Add(Me.Label31)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.RegionCode)
        Me.ForeColor = System.Drawing.Color.Lime
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form1"
        Me.Text = "Synefen ISP Tracer 2.0"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PasteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TraceRouteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents CurrencyCode As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Currency As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents WebBrowser1 As System.Windows.Forms.WebBrowser
    Friend WithEvents InfoCollector As System.Windows.Forms.Timer
    Friend WithEvents RegionCode As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Region1 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents CountryCode As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Country As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents IP As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Lo As System.Windows.Forms.Label
    Friend WithEvents La As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents IsProxy As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Population As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents TimeZone As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents WorldSection As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Nationality As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents CapitalCity As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents CityCode As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents City As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label

End Class
