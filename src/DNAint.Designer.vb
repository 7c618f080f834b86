<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DNAint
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DNAint))
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.Home = New System.Windows.Forms.TabPage()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.About = New System.Windows.Forms.TabPage()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Features = New System.Windows.Forms.TabPage()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Submit = New System.Windows.Forms.TabPage()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.Help = New System.Windows.Forms.TabPage()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Algorithm = New System.Windows.Forms.TabPage()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.WebServer = New System.Windows.Forms.TabPage()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.LinkLabel4 = New System.Windows.Forms.LinkLabel()
        Me.Team = New System.Windows.Forms.TabPage()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.LinkLabel3 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel2 = New System.Windows.Forms.LinkLabel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Contact = New System.Windows.Forms.TabPage()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.WebLinks = New System.Windows.Forms.TabPage()
        Me.LinkLabel10 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel9 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel8 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel7 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel6 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel5 = New System.Windows.Forms.LinkLabel()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TabControl1.SuspendLayout()
        Me.Home.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.About.SuspendLayout()
        Me.Features.SuspendLayout()
        Me.Submit.SuspendLayout()
        Me.Help.SuspendLayout()
        Me.Algorithm.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.WebServer.SuspendLayout()
        Me.Team.SuspendLayout()
        Me.Contact.SuspendLayout()
        Me.WebLinks.SuspendLayout()
        Me.SuspendLayout()
        '
        'Button1
        '
        resources.ApplyResources(Me.Button1, "Button1")
        Me.Button1.Name = "Button1"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        resources.ApplyResources(Me.Button2, "Button2")
        Me.Button2.Name = "Button2"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'TextBox1
        '
        resources.ApplyResources(Me.TextBox1, "TextBox1")
        Me.TextBox1.Name = "TextBox1"
        '
        'TextBox2
        '
        resources.ApplyResources(Me.TextBox2, "TextBox2")
        Me.TextBox2.Name = "TextBox2"
        '
        'Button3
        '
        resources.ApplyResources(Me.Button3, "Button3")
        Me.Button3.Name = "Button3"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button4
        '
        resources.ApplyResources(Me.Button4, "Button4")
        Me.Button4.Name = "Button4"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.BackColor = System.Drawing.Color.Turquoise
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Name = "Label1"
        '
        'ComboBox1
        '
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {resources.GetString("ComboBox1.Items"), resources.GetString("ComboBox1.Items1"), resources.GetString("ComboBox1.Items2"), resources.GetString("ComboBox1.Items3"), resources.GetString("ComboBox1.Items4"), resources.GetString("ComboBox1.Items5"), resources.GetString("ComboBox1.Items6"), resources.GetString("ComboBox1.Items7"), resources.GetString("ComboBox1.Items8"), resources.GetString("ComboBox1.Items9"), resources.GetString("ComboBox1.Items10"), resources.GetString("ComboBox1.Items11"), resources.GetString("ComboBox1.Items12"), resources.GetString("ComboBox1.Items13"), resources.GetString("ComboBox1.Items14"), resources.GetString("ComboBox1.Items15"), resources.GetString("ComboBox1.Items16"), resources.GetString("ComboBox1.Items17"), resources.GetString("ComboBox1.Items18"), resources.GetString("ComboBox1.Items19"), resources.GetString("ComboBox1.Items20")})
        resources.ApplyResources(Me.ComboBox1, "ComboBox1")
        Me.ComboBox1.Name = "ComboBox1"
        '
        'Label4
        '
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.Name = "Label4"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.Home)
        Me.TabControl1.Controls.Add(Me.About)
        Me.TabControl1.Controls.Add(Me.Features)
        Me.TabControl1.Controls.Add(Me.Submit)
        Me.TabControl1.Controls.Add(Me.Help)
        Me.TabControl1.Controls.Add(Me.Algorithm)
        Me.TabControl1.Controls.Add(Me.WebServer)
        Me.TabControl1.Controls.Add(Me.Team)
        Me.TabControl1.Controls.Add(Me.Contact)
        Me.TabControl1.Controls.Add(Me.WebLinks)
        Me.TabControl1.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.TabControl1, "TabControl1")
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Tag = ""
        '
        'Home
        '
        Me.Home.BackColor = System.Drawing.Color.LightGreen
        Me.Home.Controls.Add(Me.Label25)
        Me.Home.Controls.Add(Me.Label24)
        Me.Home.Controls.Add(Me.PictureBox2)
        Me.Home.Controls.Add(Me.Label11)
        Me.Home.Controls.Add(Me.Label10)
        Me.Home.Controls.Add(Me.Label9)
        Me.Home.ForeColor = System.Drawing.SystemColors.Desktop
        resources.ApplyResources(Me.Home, "Home")
        Me.Home.Name = "Home"
        '
        'Label25
        '
        resources.ApplyResources(Me.Label25, "Label25")
        Me.Label25.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label25.Name = "Label25"
        '
        'Label24
        '
        resources.ApplyResources(Me.Label24, "Label24")
        Me.Label24.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label24.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label24.Name = "Label24"
        '
        'PictureBox2
        '
        Me.PictureBox2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.PictureBox2, "PictureBox2")
        Me.PictureBox2.Image = My.Resources.Resources.dnaint
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.TabStop = False
        '
        'Label11
        '
        resources.ApplyResources(Me.Label11, "Label11")
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label11.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label11.Name = "Label11"
        '
        'Label10
        '
        resources.ApplyResources(Me.Label10, "Label10")
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label10.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label10.Name = "Label10"
        '
        'Label9
        '
        resources.ApplyResources(Me.Label9, "Label9")
        Me.Label9.Name = "Label9"
        '
        'About
        '
        Me.About.BackColor = System.Drawing.Color.LightGreen
        Me.About.Controls.Add(Me.Label20)
        Me.About.Controls.Add(Me.Label19)
        Me.About.ForeColor = System.Drawing.SystemColors.Desktop
        resources.ApplyResources(Me.About, "About")
        Me.About.Name = "About"
        '
        'Label20
        '
        resources.ApplyResources(Me.Label20, "Label20")
        Me.Label20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label20.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label20.Name = "Label20"
        '
        'Label19
        '
        resources.ApplyResources(Me.Label19, "Label19")
        Me.Label19.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label19.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label19.Name = "Label19"
        '
        'Features
        '
        resources.ApplyResources(Me.Features, "Features")
        Me.Features.BackColor = System.Drawing.Color.LightGreen
        Me.Features.Controls.Add(Me.Label14)
        Me.Features.Controls.Add(Me.Label18)
        Me.Features.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Features.Name = "Features"
        '
        'Label14
        '
        resources.ApplyResources(Me.Label14, "Label14")
        Me.Label14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label14.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label14.Name = "Label14"
        '
        'Label18
        '
        resources.ApplyResources(Me.Label18, "Label18")
        Me.Label18.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label18.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label18.Name = "Label18"
        '
        'Submit
        '
        Me.Submit.BackColor = System.Drawing.Color.LightGreen
        Me.Submit.Controls.Add(Me.Label23)
        Me.Submit.Controls.Add(Me.Label22)
        Me.Submit.Controls.Add(Me.TextBox3)
        Me.Submit.Controls.Add(Me.TextBox1)
        Me.Submit.Controls.Add(Me.ComboBox1)
        Me.Submit.Controls.Add(Me.Button4)
        Me.Submit.Controls.Add(Me.Label4)
        Me.Submit.Controls.Add(Me.Button3)
        Me.Submit.Controls.Add(Me.TextBox2)
        Me.Submit.Controls.Add(Me.Button1)
        Me.Submit.Controls.Add(Me.Button2)
        resources.ApplyResources(Me.Submit, "Submit")
        Me.Submit.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Submit.Name = "Submit"
        '
        'Label23
        '
        resources.ApplyResources(Me.Label23, "Label23")
        Me.Label23.Name = "Label23"
        '
        'Label22
        '
        resources.ApplyResources(Me.Label22, "Label22")
        Me.Label22.Name = "Label22"
        '
        'TextBox3
        '
        resources.ApplyResources(Me.TextBox3, "TextBox3")
        Me.TextBox3.Name = "TextBox3"
        '
        'Help
        '
        resources.ApplyResources(Me.Help, "Help")
        Me.Help.BackColor = System.Drawing.Color.LightGreen
        Me.Help.Controls.Add(Me.Label21)
        Me.Help.Controls.Add(Me.Label13)
        Me.Help.Controls.Add(Me.Label12)
        Me.Help.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Help.Name = "Help"
        '
        'Label21
        '
        resources.ApplyResources(Me.Label21, "Label21")
        Me.Label21.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label21.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label21.Name = "Label21"
        '
        'Label13
        '
        resources.ApplyResources(Me.Label13, "Label13")
        Me.Label13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label13.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label13.Name = "Label13"
        '
        'Label12
        '
        resources.ApplyResources(Me.Label12, "Label12")
        Me.Label12.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label12.Name = "Label12"
        '
        'Algorithm
        '
        resources.ApplyResources(Me.Algorithm, "Algorithm")
        Me.Algorithm.BackColor = System.Drawing.Color.LightGreen
        Me.Algorithm.Controls.Add(Me.PictureBox1)
        Me.Algorithm.Controls.Add(Me.Label17)
        Me.Algorithm.Controls.Add(Me.Label16)
        Me.Algorithm.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Algorithm.Name = "Algorithm"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.mcc
        resources.ApplyResources(Me.PictureBox1, "PictureBox1")
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.TabStop = False
        '
        'Label17
        '
        resources.ApplyResources(Me.Label17, "Label17")
        Me.Label17.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label17.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label17.Name = "Label17"
        '
        'Label16
        '
        resources.ApplyResources(Me.Label16, "Label16")
        Me.Label16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label16.Name = "Label16"
        '
        'WebServer
        '
        Me.WebServer.BackColor = System.Drawing.Color.LightGreen
        resources.ApplyResources(Me.WebServer, "WebServer")
        Me.WebServer.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.WebServer.Controls.Add(Me.Label15)
        Me.WebServer.Controls.Add(Me.LinkLabel4)
        Me.WebServer.ForeColor = System.Drawing.SystemColors.Desktop
        Me.WebServer.Name = "WebServer"
        '
        'Label15
        '
        resources.ApplyResources(Me.Label15, "Label15")
        Me.Label15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label15.Name = "Label15"
        '
        'LinkLabel4
        '
        resources.ApplyResources(Me.LinkLabel4, "LinkLabel4")
        Me.LinkLabel4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LinkLabel4.LinkColor = System.Drawing.Color.DarkSlateGray
        Me.LinkLabel4.Name = "LinkLabel4"
        Me.LinkLabel4.TabStop = True
        '
        'Team
        '
        Me.Team.BackColor = System.Drawing.Color.LightGreen
        Me.Team.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Team.Controls.Add(Me.Label26)
        Me.Team.Controls.Add(Me.Label7)
        Me.Team.Controls.Add(Me.Label6)
        Me.Team.Controls.Add(Me.LinkLabel3)
        Me.Team.Controls.Add(Me.LinkLabel2)
        Me.Team.Controls.Add(Me.Label5)
        Me.Team.ForeColor = System.Drawing.SystemColors.Desktop
        resources.ApplyResources(Me.Team, "Team")
        Me.Team.Name = "Team"
        '
        'Label26
        '
        resources.ApplyResources(Me.Label26, "Label26")
        Me.Label26.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label26.Name = "Label26"
        '
        'Label7
        '
        resources.ApplyResources(Me.Label7, "Label7")
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label7.Name = "Label7"
        '
        'Label6
        '
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label6.Name = "Label6"
        '
        'LinkLabel3
        '
        resources.ApplyResources(Me.LinkLabel3, "LinkLabel3")
        Me.LinkLabel3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LinkLabel3.LinkColor = System.Drawing.Color.DarkSlateGray
        Me.LinkLabel3.Name = "LinkLabel3"
        Me.LinkLabel3.TabStop = True
        '
        'LinkLabel2
        '
        Me.LinkLabel2.ActiveLinkColor = System.Drawing.Color.MediumSeaGreen
        resources.ApplyResources(Me.LinkLabel2, "LinkLabel2")
        Me.LinkLabel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LinkLabel2.LinkColor = System.Drawing.Color.DarkSlateGray
        Me.LinkLabel2.Name = "LinkLabel2"
        Me.LinkLabel2.TabStop = True
        '
        'Label5
        '
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label5.Name = "Label5"
        '
        'Contact
        '
        Me.Contact.BackColor = System.Drawing.Color.LightGreen
        Me.Contact.Controls.Add(Me.Label3)
        Me.Contact.Controls.Add(Me.LinkLabel1)
        Me.Contact.Controls.Add(Me.Label2)
        Me.Contact.ForeColor = System.Drawing.SystemColors.Desktop
        resources.ApplyResources(Me.Contact, "Contact")
        Me.Contact.Name = "Contact"
        '
        'Label3
        '
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label3.Name = "Label3"
        '
        'LinkLabel1
        '
        resources.ApplyResources(Me.LinkLabel1, "LinkLabel1")
        Me.LinkLabel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LinkLabel1.LinkColor = System.Drawing.Color.DarkSlateGray
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.TabStop = True
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.Name = "Label2"
        '
        'WebLinks
        '
        resources.ApplyResources(Me.WebLinks, "WebLinks")
        Me.WebLinks.BackColor = System.Drawing.Color.LightGreen
        Me.WebLinks.Controls.Add(Me.LinkLabel10)
        Me.WebLinks.Controls.Add(Me.LinkLabel9)
        Me.WebLinks.Controls.Add(Me.LinkLabel8)
        Me.WebLinks.Controls.Add(Me.LinkLabel7)
        Me.WebLinks.Controls.Add(Me.LinkLabel6)
        Me.WebLinks.Controls.Add(Me.LinkLabel5)
        Me.WebLinks.Name = "WebLinks"
        '
        'LinkLabel10
        '
        resources.ApplyResources(Me.LinkLabel10, "LinkLabel10")
        Me.LinkLabel10.LinkColor = System.Drawing.Color.DarkSlateGray
        Me.LinkLabel10.Name = "LinkLabel10"
        Me.LinkLabel10.TabStop = True
        '
        'LinkLabel9
        '
        resources.ApplyResources(Me.LinkLabel9, "LinkLabel9")
        Me.LinkLabel9.LinkColor = System.Drawing.Color.DarkSlateGray
        Me.LinkLabel9.Name = "LinkLabel9"
        Me.LinkLabel9.TabStop = True
        '
        'LinkLabel8
        '
        resources.ApplyResources(Me.LinkLabel8, "LinkLabel8")
        Me.LinkLabel8.LinkColor = System.Drawing.Color.DarkSlateGray
        Me.LinkLabel8.Name = "LinkLabel8"
        Me.LinkLabel8.TabStop = True
        '
        'LinkLabel7
        '
        resources.ApplyResources(Me.LinkLabel7, "LinkLabel7")
        Me.LinkLabel7.LinkColor = System.Drawing.Color.DarkSlateGray
        Me.LinkLabel7.Name = "LinkLabel7"
        Me.LinkLabel7.TabStop = True
        '
        'LinkLabel6
        '
        resources.ApplyResources(Me.LinkLabel6, "LinkLabel6")
        Me.LinkLabel6.LinkColor = System.Drawing.Color.DarkSlateGray
        Me.LinkLabel6.Name = "LinkLabel6"
        Me.LinkLabel6.TabStop = True
        '
        'LinkLabel5
        '
        resources.ApplyResources(Me.LinkLabel5, "LinkLabel5")
        Me.LinkLabel5.LinkColor = System.Drawing.Color.DarkSlateGray
        Me.LinkLabel5.Name = "LinkLabel5"
        Me.LinkLabel5.TabStop = True
        '
        'Label8
        '
        resources.ApplyResources(Me.Label8, "Label8")
        Me.Label8.BackColor = System.Drawing.Color.Turquoise
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Name = "Label8"
        '
        'DNAint
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Turquoise
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Label1)
        Me.ForeColor = System.Drawing.SystemColors.Desktop
        Me.HelpButton = True
        Me.MaximizeBox = False
        Me.Name = "DNAint"
        Me.TabControl1.ResumeLayout(False)
        Me.Home.ResumeLayout(False)
        Me.Home.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.About.ResumeLayout(False)
        Me.About.PerformLayout()
        Me.Features.ResumeLayout(False)
        Me.Features.PerformLayout()
        Me.Submit.ResumeLayout(False)
        Me.Submit.PerformLayout()
        Me.Help.ResumeLayout(False)
        Me.Help.PerformLayout()
        Me.Algorithm.ResumeLayout(False)
        Me.Algorithm.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.WebServer.ResumeLayout(False)
        Me.WebServer.PerformLayout()
        Me.Team.ResumeLayout(False)
        Me.Team.PerformLayout()
        Me.Contact.ResumeLayout(False)
        Me.Contact.PerformLayout()
        Me.WebLinks.ResumeLayout(False)
        Me.WebLinks.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents Home As System.Windows.Forms.TabPage
    Friend WithEvents Submit As System.Windows.Forms.TabPage
    Friend WithEvents Help As System.Windows.Forms.TabPage
    Friend WithEvents Team As System.Windows.Forms.TabPage
    Friend WithEvents Contact As System.Windows.Forms.TabPage
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents LinkLabel3 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel2 As System.Windows.Forms.LinkLabel
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents WebServer As System.Windows.Forms.TabPage
    Friend WithEvents LinkLabel4 As System.Windows.Forms.LinkLabel
    Friend WithEvents About As System.Windows.Forms.TabPage
    Friend WithEvents Features As System.Windows.Forms.TabPage
    Friend WithEvents Algorithm As System.Windows.Forms.TabPage
    Friend WithEvents WebLinks As System.Windows.Forms.TabPage
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents LinkLabel10 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel9 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel8 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel7 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel6 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel5 As System.Windows.Forms.LinkLabel
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label

    Friend WithEvents Label26 As System.Windows.Forms.Label

End Class
