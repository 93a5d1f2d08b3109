<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents lblNumber As System.Windows.Forms.Label

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Form1))
        Me.lblNumber = New System.Windows.Forms.Label
        Me.BtnGenerate = New System.Windows.Forms.Button
        Me.BtnExit = New System.Windows.Forms.Button
        Me.TxbPreviousNumbers = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.BtnClear = New System.Windows.Forms.Button
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.BtnAbout = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.TxbMin = New glblControls.TextBox
        Me.TxbMax = New glblControls.TextBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblNumber
        '
        Me.lblNumber.BackColor = System.Drawing.Color.AliceBlue
        Me.lblNumber.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.lblNumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNumber.ForeColor = System.Drawing.Color.SteelBlue
        Me.lblNumber.Location = New System.Drawing.Point(25, 85)
        Me.lblNumber.Name = "lblNumber"
        Me.lblNumber.Size = New System.Drawing.Size(125, 36)
        Me.lblNumber.TabIndex = 0
        Me.lblNumber.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'BtnGenerate
        '
        Me.BtnGenerate.BackColor = System.Drawing.Color.SteelBlue
        Me.BtnGenerate.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BtnGenerate.Location = New System.Drawing.Point(340, 75)
        Me.BtnGenerate.Name = "BtnGenerate"
        Me.BtnGenerate.Size = New System.Drawing.Size(72, 23)
        Me.BtnGenerate.TabIndex = 6
        Me.BtnGenerate.Text = "&Generate"
        '
        'BtnExit
        '
        Me.BtnExit.BackColor = System.Drawing.Color.SteelBlue
        Me.BtnExit.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BtnExit.Location = New System.Drawing.Point(340, 275)
        Me.BtnExit.Name = "BtnExit"
        Me.BtnExit.TabIndex = 7
        Me.BtnExit.Text = "&Exit"
        '
        'TxbPreviousNumbers
        '
        Me.TxbPreviousNumbers.Location = New System.Drawing.Point(20, 165)
        Me.TxbPreviousNumbers.Multiline = True
        Me.TxbPreviousNumbers.Name = "TxbPreviousNumbers"
        Me.TxbPreviousNumbers.ReadOnly = True
        Me.TxbPreviousNumbers.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TxbPreviousNumbers.Size = New System.Drawing.Size(305, 90)
        Me.TxbPreviousNumbers.TabIndex = 8
        Me.TxbPreviousNumbers.Text = ""
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(20, 150)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(100, 15)
        Me.Label2.TabIndex = 9
        Me.Label2.Text = "Previous Numbers"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'BtnClear
        '
        Me.BtnClear.BackColor = System.Drawing.Color.SteelBlue
        Me.BtnClear.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BtnClear.Location = New System.Drawing.Point(340, 165)
        Me.BtnClear.Name = "BtnClear"
        Me.BtnClear.Size = New System.Drawing.Size(72, 23)
        Me.BtnClear.TabIndex = 10
        Me.BtnClear.Text = "&Clear"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(16, 16)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(56, 16)
        Me.Label3.TabIndex = 11
        Me.Label3.Text = "Minimum"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(88, 16)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(56, 16)
        Me.Label4.TabIndex = 12
        Me.Label4.Text = "Maximum"
        '
        'BtnAbout
        '
        Me.BtnAbout.BackColor = System.Drawing.Color.SteelBlue
        Me.BtnAbout.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BtnAbout.Location = New System.Drawing.Point(20, 275)
        Me.BtnAbout.Name = "BtnAbout"
        Me.BtnAbout.TabIndex = 15
        Me.BtnAbout.Text = "&About"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.TxbMin)
        Me.GroupBox1.Controls.Add(Me.TxbMax)
        Me.GroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox1.Location = New System.Drawing.Point(165, 70)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(159, 60)
        Me.GroupBox1.TabIndex = 16
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Range"
        '
        'TxbMin
        '
        Me.TxbMin.BackColor = System.Drawing.Color.White
        Me.TxbMin.Location = New System.Drawing.Point(16, 32)
        Me.TxbMin.MaxLength = 7
        Me.TxbMin.Name = "TxbMin"
        Me.TxbMin.Required = False
        Me.TxbMin.ShowErrorIcon = True
        Me.TxbMin.Size = New System.Drawing.Size(50, 20)
        Me.TxbMin.TabIndex = 19
        Me.TxbMin.Text = ""
        Me.TxbMin.TextBox = Nothing
        Me.TxbMin.ValidationMode = glblControls.TextBox.ValidationModes.IsDecimal
        '
        'TxbMax
        '
        Me.TxbMax.BackColor = System.Drawing.Color.White
        Me.TxbMax.Location = New System.Drawing.Point(90, 32)
        Me.TxbMax.MaxLength = 7
        Me.TxbMax.Name = "TxbMax"
        Me.TxbMax.Required = False
        Me.TxbMax.ShowErrorIcon = True
        Me.TxbMax.Size = New System.Drawing.Size(50, 20)
        Me.TxbMax.TabIndex = 20
        Me.TxbMax.Text = ""
        Me.TxbMax.TextBox = Nothing
        Me.TxbMax.ValidationMode = glblControls.TextBox.ValidationModes.IsDecimal
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.AliceBlue
        Me.GroupBox2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox2.Location = New System.Drawing.Point(20, 70)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(135, 60)
        Me.GroupBox2.TabIndex = 17
        Me.GroupBox2.TabStop = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.SteelBlue
        Me.Label1.ForeColor = System.Drawing.Color.AliceBlue
        Me.Label1.Location = New System.Drawing.Point(10, 10)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(400, 40)
        Me.Label1.TabIndex = 18
        Me.Label1.Text = "Press the generate button to generate a random number between the minimum and maxi" & _
            "mum values given in the range group box.  "
        '
        'LinkLabel1
        '
        Me.LinkLabel1.Location = New System.Drawing.Point(105, 275)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(225, 23)
        Me.LinkLabel1.TabIndex = 19
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "visit my website for more downloads"
        Me.LinkLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Form1
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.AliceBlue
        Me.ClientSize = New System.Drawing.Size(429, 318)
        Me.Controls.Add(Me.LinkLabel1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.BtnAbout)
        Me.Controls.Add(Me.BtnClear)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.TxbPreviousNumbers)
        Me.Controls.Add(Me.BtnExit)
        Me.Controls.Add(Me.BtnGenerate)
        Me.Controls.Add(Me.lblNumber)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Tallpine Software - True Random Number Generator v1.0.7"
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BtnGenerate As System.Windows.Forms.Button
    Friend WithEvents BtnExit As System.Windows.Forms.Button
    Friend WithEvents TxbPreviousNumbers As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents BtnClear As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents BtnAbout As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TxbMin As glblControls.TextBox
    Friend WithEvents TxbMax As glblControls.TextBox
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel

End Class
