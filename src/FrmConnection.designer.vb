Imports System.ComponentModel

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmConnection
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmConnection))
        Me.ButtonConnect = New System.Windows.Forms.Button()
        Me.CheckBoxTCPPorts = New System.Windows.Forms.CheckBox()
        Me.Timer = New System.Windows.Forms.Timer(Me.components)
        Me.ListViewPorts = New System.Windows.Forms.ListView()
        Me.ColName = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColType = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColState = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColAccName = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.CheckBoxSerialPorts = New System.Windows.Forms.CheckBox()
        Me.ComboBoxBaudRate = New System.Windows.Forms.ComboBox()
        Me.LabelBaudRate = New System.Windows.Forms.Label()
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox()
        Me.LinkLabelUrl = New System.Windows.Forms.LinkLabel()
        Me.PictureBoxToolboxLogo = New System.Windows.Forms.PictureBox()
        Me.PictureBoxCompanyLogo = New System.Windows.Forms.PictureBox()
        Me.PictureBoxConnectionBanner = New System.Windows.Forms.PictureBox()
        Me.LabelConnectionToolBoxLogo = New System.Windows.Forms.Label()
        CType(Me.PictureBoxToolboxLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxCompanyLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxConnectionBanner, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ButtonConnect
        '
        Me.ButtonConnect.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonConnect.Location = New System.Drawing.Point(661, 362)
        Me.ButtonConnect.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.ButtonConnect.Name = "ButtonConnect"
        Me.ButtonConnect.Size = New System.Drawing.Size(223, 28)
        Me.ButtonConnect.TabIndex = 0
        Me.ButtonConnect.Text = "Connect"
        Me.ButtonConnect.UseVisualStyleBackColor = True
        '
        'CheckBoxTCPPorts
        '
        Me.CheckBoxTCPPorts.AutoSize = True
        Me.CheckBoxTCPPorts.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxTCPPorts.Location = New System.Drawing.Point(221, 368)
        Me.CheckBoxTCPPorts.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CheckBoxTCPPorts.Name = "CheckBoxTCPPorts"
        Me.CheckBoxTCPPorts.Size = New System.Drawing.Size(283, 21)
        Me.CheckBoxTCPPorts.TabIndex = 1
        Me.CheckBoxTCPPorts.Text = "Listen for Remote TCP/IP Connections"
        Me.CheckBoxTCPPorts.UseVisualStyleBackColor = True
        '
        'Timer
        '
        Me.Timer.Interval = 2000
        '
        'ListViewPorts
        '
        Me.ListViewPorts.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColName, Me.ColType, Me.ColState, Me.ColAccName})
        Me.ListViewPorts.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListViewPorts.FullRowSelect = True
        Me.ListViewPorts.HideSelection = False
        Me.ListViewPorts.Location = New System.Drawing.Point(221, 178)
        Me.ListViewPorts.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.ListViewPorts.MultiSelect = False
        Me.ListViewPorts.Name = "ListViewPorts"
        Me.ListViewPorts.Size = New System.Drawing.Size(660, 178)
        Me.ListViewPorts.TabIndex = 3
        Me.ListViewPorts.UseCompatibleStateImageBehavior = False
        Me.ListViewPorts.View = System.Windows.Forms.View.Details
        '
        'ColName
        '
        Me.ColName.Text = "Connection Name"
        Me.ColName.Width = 166
        '
        'ColType
        '
        Me.ColType.Text = "Connection Type"
        Me.ColType.Width = 104
        '
        'ColState
        '
        Me.ColState.Text = "Connection State"
        Me.ColState.Width = 108
        '
        'ColAccName
        '
        Me.ColAccName.Text = "Account Name"
        Me.ColAccName.Width = 91
        '
        'CheckBoxSerialPorts
        '
        Me.CheckBoxSerialPorts.AutoSize = True
        Me.CheckBoxSerialPorts.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxSerialPorts.Location = New System.Drawing.Point(221, 400)
        Me.CheckBoxSerialPorts.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CheckBoxSerialPorts.Name = "CheckBoxSerialPorts"
        Me.CheckBoxSerialPorts.Size = New System.Drawing.Size(212, 21)
        Me.CheckBoxSerialPorts.TabIndex = 2
        Me.CheckBoxSerialPorts.Text = "Show All Serial Connections"
        Me.CheckBoxSerialPorts.UseVisualStyleBackColor = True
        '
        'ComboBoxBaudRate
        '
        Me.ComboBoxBaudRate.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxBaudRate.FormattingEnabled = True
        Me.ComboBoxBaudRate.Items.AddRange(New Object() {"115200", "57600", "38400", "19200", "9600", "4800"})
        Me.ComboBoxBaudRate.Location = New System.Drawing.Point(749, 398)
        Me.ComboBoxBaudRate.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.ComboBoxBaudRate.Name = "ComboBoxBaudRate"
        Me.ComboBoxBaudRate.Size = New System.Drawing.Size(132, 25)
        Me.ComboBoxBaudRate.TabIndex = 4
        Me.ComboBoxBaudRate.Text = "57600"
        '
        'LabelBaudRate
        '
        Me.LabelBaudRate.AutoSize = True
        Me.LabelBaudRate.Location = New System.Drawing.Point(656, 401)
        Me.LabelBaudRate.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.LabelBaudRate.Name = "LabelBaudRate"
        Me.LabelBaudRate.Size = New System.Drawing.Size(83, 17)
        Me.LabelBaudRate.TabIndex = 16
        Me.LabelBaudRate.Text = "Baud Rate :"
        '
        'RichTextBox1
        '
        Me.RichTextBox1.BackColor = System.Drawing.Color.White
        Me.RichTextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RichTextBox1.Location = New System.Drawing.Point(221, 465)
        Me.RichTextBox1.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.ReadOnly = True
        Me.RichTextBox1.ShortcutsEnabled = False
        Me.RichTextBox1.Size = New System.Drawing.Size(661, 48)
        Me.RichTextBox1.TabIndex = 17
        Me.RichTextBox1.TabStop = False
        Me.RichTextBox1.Text = "To connect to a terminal, please select it from the list above and either click the" &
    " connect button, or double click the desired connection." & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'LinkLabelUrl
        '
        Me.LinkLabelUrl.AutoSize = True
        Me.LinkLabelUrl.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabelUrl.Location = New System.Drawing.Point(908, 634)
        Me.LinkLabelUrl.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.LinkLabelUrl.Name = "LinkLabelUrl"
        Me.LinkLabelUrl.Size = New System.Drawing.Size(146, 17)
        Me.LinkLabelUrl.TabIndex = 0
        Me.LinkLabelUrl.TabStop = True
        Me.LinkLabelUrl.Text = "www.telratix.com"
        '
        'PictureBoxToolboxLogo
        '
        Me.PictureBoxToolboxLogo.BackColor = System.Drawing.Color.Transparent
        Me.PictureBoxToolboxLogo.BackgroundImage = Global.IRISToolbox.My.Resources.Resources.Blue_banner_for_IRIS_Toolbox_hex004c93
        Me.PictureBoxToolboxLogo.Image = Global.IRISToolbox.My.Resources.Resources.IRIS_ToolBox_white
        Me.PictureBoxToolboxLogo.Location = New System.Drawing.Point(7, 33)
        Me.PictureBoxToolboxLogo.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PictureBoxToolboxLogo.Name = "PictureBoxToolboxLogo"
        Me.PictureBoxToolboxLogo.Size = New System.Drawing.Size(384, 50)
        Me.PictureBoxToolboxLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBoxToolboxLogo.TabIndex = 19
        Me.PictureBoxToolboxLogo.TabStop = False
        '
        'PictureBoxCompanyLogo
        '
        Me.PictureBoxCompanyLogo.BackColor = System.Drawing.Color.Transparent
        Me.PictureBoxCompanyLogo.BackgroundImage = CType(resources.GetObject("PictureBoxCompanyLogo.BackgroundImage"), System.Drawing.Image)
        Me.PictureBoxCompanyLogo.Image = Global.IRISToolbox.My.Resources.Resources.ASec_white_BIG_with_trademark
        Me.PictureBoxCompanyLogo.Location = New System.Drawing.Point(683, 33)
        Me.PictureBoxCompanyLogo.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PictureBoxCompanyLogo.Name = "PictureBoxCompanyLogo"
        Me.PictureBoxCompanyLogo.Size = New System.Drawing.Size(468, 50)
        Me.PictureBoxCompanyLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBoxCompanyLogo.TabIndex = 20
        Me.PictureBoxCompanyLogo.TabStop = False
        '
        'PictureBoxConnectionBanner
        '
        Me.PictureBoxConnectionBanner.Image = Global.IRISToolbox.My.Resources.Resources.Blue_banner_for_IRIS_Toolbox_hex004c93
        Me.PictureBoxConnectionBanner.Location = New System.Drawing.Point(1, 0)
        Me.PictureBoxConnectionBanner.Name = "PictureBoxConnectionBanner"
        Me.PictureBoxConnectionBanner.Size = New System.Drawing.Size(1112, 122)
        Me.PictureBoxConnectionBanner.TabIndex = 23
        Me.PictureBoxConnectionBanner.TabStop = False
        '
        'LabelConnectionToolBoxLogo
        '
        Me.LabelConnectionToolBoxLogo.AutoSize = True
        Me.LabelConnectionToolBoxLogo.BackColor = System.Drawing.Color.Transparent
        Me.LabelConnectionToolBoxLogo.Font = New System.Drawing.Font("Arial Narrow", 30.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelConnectionToolBoxLogo.ForeColor = System.Drawing.Color.White
        Me.LabelConnectionToolBoxLogo.Location = New System.Drawing.Point(21, 31)
        Me.LabelConnectionToolBoxLogo.Name = "LabelConnectionToolBoxLogo"
        Me.LabelConnectionToolBoxLogo.Size = New System.Drawing.Size(316, 58)
        Me.LabelConnectionToolBoxLogo.TabIndex = 24
        Me.LabelConnectionToolBoxLogo.Text = "Connected Tool"
        Me.LabelConnectionToolBoxLogo.Visible = False
        '
        'FrmConnection
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ClientSize = New System.Drawing.Size(1112, 690)
        Me.ControlBox = False
        Me.Controls.Add(Me.LabelConnectionToolBoxLogo)
        Me.Controls.Add(Me.PictureBoxToolboxLogo)
        Me.Controls.Add(Me.LinkLabelUrl)
        Me.Controls.Add(Me.RichTextBox1)
        Me.Controls.Add(Me.LabelBaudRate)
        Me.Controls.Add(Me.ComboBoxBaudRate)
        Me.Controls.Add(Me.CheckBoxSerialPorts)
        Me.Controls.Add(Me.ListViewPorts)
        Me.Controls.Add(Me.CheckBoxTCPPorts)
        Me.Controls.Add(Me.ButtonConnect)
        Me.Controls.Add(Me.PictureBoxCompanyLogo)
        Me.Controls.Add(Me.PictureBoxConnectionBanner)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.Name = "FrmConnection"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "`"
        CType(Me.PictureBoxToolboxLogo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxCompanyLogo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxConnectionBanner, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents ButtonConnect As Button
    Friend WithEvents CheckBoxTCPPorts As CheckBox
    Friend WithEvents Timer As System.Windows.Forms.Timer
    Friend WithEvents ListViewPorts As ListView
    Friend WithEvents ColName As ColumnHeader
    Friend WithEvents ColType As ColumnHeader
    Friend WithEvents CheckBoxSerialPorts As CheckBox
    Friend WithEvents ComboBoxBaudRate As ComboBox
    Friend WithEvents LabelBaudRate As Label
    Friend WithEvents ColState As ColumnHeader
    Friend WithEvents ColAccName As ColumnHeader
    Friend WithEvents RichTextBox1 As RichTextBox
    Friend WithEvents LinkLabelUrl As LinkLabel
    Friend WithEvents PictureBoxToolboxLogo As PictureBox
    Friend WithEvents PictureBoxCompanyLogo As PictureBox
    Friend WithEvents ComboBoxEth2Mode As ComboBox
    Friend WithEvents PictureBoxConnectionBanner As PictureBox
    Friend WithEvents LabelConnectionToolBoxLogo As Label
End Class
