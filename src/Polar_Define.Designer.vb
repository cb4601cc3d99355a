<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Polar_Define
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
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lblDefaultInches = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtMaxR = New System.Windows.Forms.TextBox()
        Me.radShowErrorCheckNo = New System.Windows.Forms.RadioButton()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.radShowErrorCheckYes = New System.Windows.Forms.RadioButton()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.lblThetaAxis = New System.Windows.Forms.Label()
        Me.btnPrintOptions = New System.Windows.Forms.Button()
        Me.cboGraphSize = New System.Windows.Forms.ComboBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.txtGraphTitle = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.btnCreateGraph = New System.Windows.Forms.Button()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.btnPrint = New System.Windows.Forms.Button()
        Me.txtN_MajorR = New System.Windows.Forms.TextBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.cbo_DegreesRadians = New System.Windows.Forms.ComboBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtN_MajorY = New System.Windows.Forms.TextBox()
        Me.txtN_MinorY = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.txtN_MinorR = New System.Windows.Forms.TextBox()
        Me.txtMinR = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.radNumbersNo = New System.Windows.Forms.RadioButton()
        Me.radNumbersYes = New System.Windows.Forms.RadioButton()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.cboNumberFont = New System.Windows.Forms.ComboBox()
        Me.cboTitleFont = New System.Windows.Forms.ComboBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.cboAxisFont = New System.Windows.Forms.ComboBox()
        Me.btnCloseForm = New System.Windows.Forms.Button()
        Me.cboGridLineWidth = New System.Windows.Forms.ComboBox()
        Me.cboBorderWidth = New System.Windows.Forms.ComboBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.cboAxisWidth = New System.Windows.Forms.ComboBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.txtTest = New System.Windows.Forms.TextBox()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(183, 46)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(16, 20)
        Me.Label4.TabIndex = 210
        Me.Label4.Text = "to"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label4.UseCompatibleTextRendering = True
        '
        'lblDefaultInches
        '
        Me.lblDefaultInches.AutoSize = True
        Me.lblDefaultInches.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDefaultInches.Location = New System.Drawing.Point(293, 76)
        Me.lblDefaultInches.Name = "lblDefaultInches"
        Me.lblDefaultInches.Size = New System.Drawing.Size(125, 17)
        Me.lblDefaultInches.TabIndex = 216
        Me.lblDefaultInches.Text = "default value is 4 inches"
        Me.lblDefaultInches.UseCompatibleTextRendering = True
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(62, 20)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(132, 17)
        Me.Label27.TabIndex = 209
        Me.Label27.Text = "(enter values as integers)"
        Me.Label27.UseCompatibleTextRendering = True
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(292, 85)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(101, 17)
        Me.Label10.TabIndex = 206
        Me.Label10.Text = "minimum value is 1"
        Me.Label10.UseCompatibleTextRendering = True
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(292, 119)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(101, 17)
        Me.Label9.TabIndex = 205
        Me.Label9.Text = "minimum value is 1"
        Me.Label9.UseCompatibleTextRendering = True
        '
        'txtMaxR
        '
        Me.txtMaxR.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMaxR.Location = New System.Drawing.Point(220, 45)
        Me.txtMaxR.Name = "txtMaxR"
        Me.txtMaxR.Size = New System.Drawing.Size(66, 22)
        Me.txtMaxR.TabIndex = 204
        Me.txtMaxR.Text = "10"
        Me.txtMaxR.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'radShowErrorCheckNo
        '
        Me.radShowErrorCheckNo.AutoSize = True
        Me.radShowErrorCheckNo.Location = New System.Drawing.Point(110, 44)
        Me.radShowErrorCheckNo.Name = "radShowErrorCheckNo"
        Me.radShowErrorCheckNo.Size = New System.Drawing.Size(37, 18)
        Me.radShowErrorCheckNo.TabIndex = 200
        Me.radShowErrorCheckNo.TabStop = True
        Me.radShowErrorCheckNo.Text = "No"
        Me.radShowErrorCheckNo.UseCompatibleTextRendering = True
        Me.radShowErrorCheckNo.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.radShowErrorCheckNo)
        Me.GroupBox5.Controls.Add(Me.radShowErrorCheckYes)
        Me.GroupBox5.Controls.Add(Me.Label28)
        Me.GroupBox5.Location = New System.Drawing.Point(578, 492)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(200, 77)
        Me.GroupBox5.TabIndex = 329
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.UseCompatibleTextRendering = True
        Me.GroupBox5.Visible = False
        '
        'radShowErrorCheckYes
        '
        Me.radShowErrorCheckYes.AutoSize = True
        Me.radShowErrorCheckYes.Location = New System.Drawing.Point(39, 44)
        Me.radShowErrorCheckYes.Name = "radShowErrorCheckYes"
        Me.radShowErrorCheckYes.Size = New System.Drawing.Size(42, 18)
        Me.radShowErrorCheckYes.TabIndex = 199
        Me.radShowErrorCheckYes.TabStop = True
        Me.radShowErrorCheckYes.Text = "Yes"
        Me.radShowErrorCheckYes.UseCompatibleTextRendering = True
        Me.radShowErrorCheckYes.UseVisualStyleBackColor = True
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(6, 18)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(172, 19)
        Me.Label28.TabIndex = 198
        Me.Label28.Text = "Show Error Check Paramters?"
        Me.Label28.UseCompatibleTextRendering = True
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.Location = New System.Drawing.Point(102, 76)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(56, 17)
        Me.Label33.TabIndex = 215
        Me.Label33.Text = "(in inches)"
        Me.Label33.UseCompatibleTextRendering = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("High Tower Text", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(42, 26)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(251, 28)
        Me.Label1.TabIndex = 320
        Me.Label1.Text = "Polar Graph Design Options"
        Me.Label1.UseCompatibleTextRendering = True
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(102, 50)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(90, 17)
        Me.Label32.TabIndex = 214
        Me.Label32.Text = "(can be any size)"
        Me.Label32.UseCompatibleTextRendering = True
        '
        'lblThetaAxis
        '
        Me.lblThetaAxis.AutoSize = True
        Me.lblThetaAxis.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblThetaAxis.Location = New System.Drawing.Point(6, 16)
        Me.lblThetaAxis.Name = "lblThetaAxis"
        Me.lblThetaAxis.Size = New System.Drawing.Size(55, 22)
        Me.lblThetaAxis.TabIndex = 194
        Me.lblThetaAxis.Text = "q - axis"
        Me.lblThetaAxis.UseCompatibleTextRendering = True
        '
        'btnPrintOptions
        '
        Me.btnPrintOptions.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPrintOptions.Location = New System.Drawing.Point(538, 605)
        Me.btnPrintOptions.Name = "btnPrintOptions"
        Me.btnPrintOptions.Size = New System.Drawing.Size(98, 33)
        Me.btnPrintOptions.TabIndex = 319
        Me.btnPrintOptions.Text = "Print Options"
        Me.btnPrintOptions.UseCompatibleTextRendering = True
        Me.btnPrintOptions.UseVisualStyleBackColor = True
        '
        'cboGraphSize
        '
        Me.cboGraphSize.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboGraphSize.FormattingEnabled = True
        Me.cboGraphSize.Location = New System.Drawing.Point(220, 71)
        Me.cboGraphSize.Name = "cboGraphSize"
        Me.cboGraphSize.Size = New System.Drawing.Size(66, 24)
        Me.cboGraphSize.TabIndex = 197
        Me.cboGraphSize.Text = " Select"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.lblDefaultInches)
        Me.GroupBox3.Controls.Add(Me.Label33)
        Me.GroupBox3.Controls.Add(Me.Label32)
        Me.GroupBox3.Controls.Add(Me.txtGraphTitle)
        Me.GroupBox3.Controls.Add(Me.Label20)
        Me.GroupBox3.Controls.Add(Me.Label19)
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Controls.Add(Me.cboGraphSize)
        Me.GroupBox3.Location = New System.Drawing.Point(74, 61)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(447, 109)
        Me.GroupBox3.TabIndex = 325
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.UseCompatibleTextRendering = True
        '
        'txtGraphTitle
        '
        Me.txtGraphTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGraphTitle.Location = New System.Drawing.Point(220, 45)
        Me.txtGraphTitle.Name = "txtGraphTitle"
        Me.txtGraphTitle.Size = New System.Drawing.Size(221, 22)
        Me.txtGraphTitle.TabIndex = 202
        Me.txtGraphTitle.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(25, 48)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(75, 20)
        Me.Label20.TabIndex = 199
        Me.Label20.Text = "Graph Title:"
        Me.Label20.UseCompatibleTextRendering = True
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(6, 16)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(146, 22)
        Me.Label19.TabIndex = 198
        Me.Label19.Text = "Graph Title and Size"
        Me.Label19.UseCompatibleTextRendering = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(25, 74)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(75, 20)
        Me.Label2.TabIndex = 190
        Me.Label2.Text = "Graph Size:"
        Me.Label2.UseCompatibleTextRendering = True
        '
        'btnCreateGraph
        '
        Me.btnCreateGraph.Font = New System.Drawing.Font("High Tower Text", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCreateGraph.ForeColor = System.Drawing.Color.SteelBlue
        Me.btnCreateGraph.Location = New System.Drawing.Point(538, 163)
        Me.btnCreateGraph.Name = "btnCreateGraph"
        Me.btnCreateGraph.Size = New System.Drawing.Size(98, 80)
        Me.btnCreateGraph.TabIndex = 324
        Me.btnCreateGraph.Text = "Create Graph"
        Me.btnCreateGraph.UseCompatibleTextRendering = True
        Me.btnCreateGraph.UseVisualStyleBackColor = True
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(25, 83)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(204, 35)
        Me.Label15.TabIndex = 198
        Me.Label15.Text = "Number of Major Angle Intervals" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "      to Show in Each Quadrant:"
        Me.Label15.UseCompatibleTextRendering = True
        '
        'btnPrint
        '
        Me.btnPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPrint.Location = New System.Drawing.Point(656, 605)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(75, 33)
        Me.btnPrint.TabIndex = 323
        Me.btnPrint.Text = "Print"
        Me.btnPrint.UseCompatibleTextRendering = True
        Me.btnPrint.UseVisualStyleBackColor = True
        '
        'txtN_MajorR
        '
        Me.txtN_MajorR.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtN_MajorR.Location = New System.Drawing.Point(220, 80)
        Me.txtN_MajorR.Name = "txtN_MajorR"
        Me.txtN_MajorR.Size = New System.Drawing.Size(66, 22)
        Me.txtN_MajorR.TabIndex = 203
        Me.txtN_MajorR.Text = "5"
        Me.txtN_MajorR.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.cbo_DegreesRadians)
        Me.GroupBox2.Controls.Add(Me.Label29)
        Me.GroupBox2.Controls.Add(Me.Label11)
        Me.GroupBox2.Controls.Add(Me.Label12)
        Me.GroupBox2.Controls.Add(Me.txtN_MajorY)
        Me.GroupBox2.Controls.Add(Me.txtN_MinorY)
        Me.GroupBox2.Controls.Add(Me.Label13)
        Me.GroupBox2.Controls.Add(Me.Label14)
        Me.GroupBox2.Controls.Add(Me.Label15)
        Me.GroupBox2.Controls.Add(Me.lblThetaAxis)
        Me.GroupBox2.Controls.Add(Me.Label18)
        Me.GroupBox2.Location = New System.Drawing.Point(74, 386)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(447, 183)
        Me.GroupBox2.TabIndex = 322
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.UseCompatibleTextRendering = True
        '
        'cbo_DegreesRadians
        '
        Me.cbo_DegreesRadians.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbo_DegreesRadians.ForeColor = System.Drawing.Color.Black
        Me.cbo_DegreesRadians.FormattingEnabled = True
        Me.cbo_DegreesRadians.Location = New System.Drawing.Point(168, 45)
        Me.cbo_DegreesRadians.Name = "cbo_DegreesRadians"
        Me.cbo_DegreesRadians.Size = New System.Drawing.Size(103, 24)
        Me.cbo_DegreesRadians.TabIndex = 545
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(62, 20)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(132, 17)
        Me.Label29.TabIndex = 210
        Me.Label29.Text = "(enter values as integers)"
        Me.Label29.UseCompatibleTextRendering = True
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(292, 99)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(101, 17)
        Me.Label11.TabIndex = 206
        Me.Label11.Text = "minimum value is 1"
        Me.Label11.UseCompatibleTextRendering = True
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(293, 132)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(101, 17)
        Me.Label12.TabIndex = 205
        Me.Label12.Text = "minimum value is 1"
        Me.Label12.UseCompatibleTextRendering = True
        '
        'txtN_MajorY
        '
        Me.txtN_MajorY.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtN_MajorY.Location = New System.Drawing.Point(220, 94)
        Me.txtN_MajorY.Name = "txtN_MajorY"
        Me.txtN_MajorY.Size = New System.Drawing.Size(66, 22)
        Me.txtN_MajorY.TabIndex = 203
        Me.txtN_MajorY.Text = "3"
        Me.txtN_MajorY.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtN_MinorY
        '
        Me.txtN_MinorY.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtN_MinorY.Location = New System.Drawing.Point(220, 127)
        Me.txtN_MinorY.Name = "txtN_MinorY"
        Me.txtN_MinorY.Size = New System.Drawing.Size(66, 22)
        Me.txtN_MinorY.TabIndex = 202
        Me.txtN_MinorY.Text = "2"
        Me.txtN_MinorY.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(50, 149)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(193, 17)
        Me.Label13.TabIndex = 200
        Me.Label13.Text = "(between successive major grid lines)"
        Me.Label13.UseCompatibleTextRendering = True
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(25, 129)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(200, 20)
        Me.Label14.TabIndex = 199
        Me.Label14.Text = "Number of Minor Angle Intervals:"
        Me.Label14.UseCompatibleTextRendering = True
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(24, 48)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(135, 20)
        Me.Label18.TabIndex = 195
        Me.Label18.Text = "Show angle values in:"
        Me.Label18.UseCompatibleTextRendering = True
        '
        'txtN_MinorR
        '
        Me.txtN_MinorR.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtN_MinorR.Location = New System.Drawing.Point(220, 114)
        Me.txtN_MinorR.Name = "txtN_MinorR"
        Me.txtN_MinorR.Size = New System.Drawing.Size(66, 22)
        Me.txtN_MinorR.TabIndex = 202
        Me.txtN_MinorR.Text = "2"
        Me.txtN_MinorR.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtMinR
        '
        Me.txtMinR.BackColor = System.Drawing.Color.White
        Me.txtMinR.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMinR.ForeColor = System.Drawing.Color.Black
        Me.txtMinR.Location = New System.Drawing.Point(96, 45)
        Me.txtMinR.Name = "txtMinR"
        Me.txtMinR.ReadOnly = True
        Me.txtMinR.Size = New System.Drawing.Size(66, 22)
        Me.txtMinR.TabIndex = 201
        Me.txtMinR.Text = "0"
        Me.txtMinR.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(44, 137)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(202, 17)
        Me.Label8.TabIndex = 200
        Me.Label8.Text = "(between successive major grid circles)"
        Me.Label8.UseCompatibleTextRendering = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(24, 117)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(182, 20)
        Me.Label7.TabIndex = 199
        Me.Label7.Text = "Number of Minor Grid Circles:"
        Me.Label7.UseCompatibleTextRendering = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(24, 83)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(182, 20)
        Me.Label5.TabIndex = 198
        Me.Label5.Text = "Number of Major Grid Circles:"
        Me.Label5.UseCompatibleTextRendering = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.radNumbersNo)
        Me.GroupBox1.Controls.Add(Me.radNumbersYes)
        Me.GroupBox1.Controls.Add(Me.Label17)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label27)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.txtMaxR)
        Me.GroupBox1.Controls.Add(Me.txtN_MajorR)
        Me.GroupBox1.Controls.Add(Me.txtN_MinorR)
        Me.GroupBox1.Controls.Add(Me.txtMinR)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Location = New System.Drawing.Point(74, 180)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(447, 196)
        Me.GroupBox1.TabIndex = 321
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.UseCompatibleTextRendering = True
        '
        'radNumbersNo
        '
        Me.radNumbersNo.AutoSize = True
        Me.radNumbersNo.Location = New System.Drawing.Point(273, 163)
        Me.radNumbersNo.Name = "radNumbersNo"
        Me.radNumbersNo.Size = New System.Drawing.Size(37, 18)
        Me.radNumbersNo.TabIndex = 216
        Me.radNumbersNo.TabStop = True
        Me.radNumbersNo.Text = "No"
        Me.radNumbersNo.UseCompatibleTextRendering = True
        Me.radNumbersNo.UseVisualStyleBackColor = True
        '
        'radNumbersYes
        '
        Me.radNumbersYes.AutoSize = True
        Me.radNumbersYes.Location = New System.Drawing.Point(202, 163)
        Me.radNumbersYes.Name = "radNumbersYes"
        Me.radNumbersYes.Size = New System.Drawing.Size(42, 18)
        Me.radNumbersYes.TabIndex = 215
        Me.radNumbersYes.TabStop = True
        Me.radNumbersYes.Text = "Yes"
        Me.radNumbersYes.UseCompatibleTextRendering = True
        Me.radNumbersYes.UseVisualStyleBackColor = True
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(24, 164)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(158, 20)
        Me.Label17.TabIndex = 214
        Me.Label17.Text = "Show Numbers on r-axis?"
        Me.Label17.UseCompatibleTextRendering = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(6, 16)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(52, 22)
        Me.Label6.TabIndex = 194
        Me.Label6.Text = "r - axis"
        Me.Label6.UseCompatibleTextRendering = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(24, 48)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(55, 20)
        Me.Label3.TabIndex = 195
        Me.Label3.Text = "Domain:"
        Me.Label3.UseCompatibleTextRendering = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Label34)
        Me.GroupBox4.Controls.Add(Me.cboNumberFont)
        Me.GroupBox4.Controls.Add(Me.cboTitleFont)
        Me.GroupBox4.Controls.Add(Me.Label24)
        Me.GroupBox4.Controls.Add(Me.Label25)
        Me.GroupBox4.Controls.Add(Me.Label26)
        Me.GroupBox4.Controls.Add(Me.cboAxisFont)
        Me.GroupBox4.Location = New System.Drawing.Point(578, 258)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(216, 118)
        Me.GroupBox4.TabIndex = 328
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.UseCompatibleTextRendering = True
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.Location = New System.Drawing.Point(25, 90)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(97, 17)
        Me.Label34.TabIndex = 201
        Me.Label34.Text = "Numbers on Axes:"
        Me.Label34.UseCompatibleTextRendering = True
        '
        'cboNumberFont
        '
        Me.cboNumberFont.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboNumberFont.FormattingEnabled = True
        Me.cboNumberFont.Location = New System.Drawing.Point(134, 87)
        Me.cboNumberFont.Name = "cboNumberFont"
        Me.cboNumberFont.Size = New System.Drawing.Size(66, 21)
        Me.cboNumberFont.TabIndex = 202
        Me.cboNumberFont.Text = " Select"
        '
        'cboTitleFont
        '
        Me.cboTitleFont.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboTitleFont.FormattingEnabled = True
        Me.cboTitleFont.Location = New System.Drawing.Point(134, 39)
        Me.cboTitleFont.Name = "cboTitleFont"
        Me.cboTitleFont.Size = New System.Drawing.Size(66, 21)
        Me.cboTitleFont.TabIndex = 200
        Me.cboTitleFont.Text = " Select"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(25, 42)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(29, 17)
        Me.Label24.TabIndex = 199
        Me.Label24.Text = "Title:"
        Me.Label24.UseCompatibleTextRendering = True
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(6, 16)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(90, 19)
        Me.Label25.TabIndex = 198
        Me.Label25.Text = "Text Font Sizes"
        Me.Label25.UseCompatibleTextRendering = True
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(25, 66)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(65, 17)
        Me.Label26.TabIndex = 190
        Me.Label26.Text = "Axis Labels:"
        Me.Label26.UseCompatibleTextRendering = True
        '
        'cboAxisFont
        '
        Me.cboAxisFont.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboAxisFont.FormattingEnabled = True
        Me.cboAxisFont.Location = New System.Drawing.Point(134, 63)
        Me.cboAxisFont.Name = "cboAxisFont"
        Me.cboAxisFont.Size = New System.Drawing.Size(66, 21)
        Me.cboAxisFont.TabIndex = 197
        Me.cboAxisFont.Text = " Select"
        '
        'btnCloseForm
        '
        Me.btnCloseForm.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCloseForm.Location = New System.Drawing.Point(751, 605)
        Me.btnCloseForm.Name = "btnCloseForm"
        Me.btnCloseForm.Size = New System.Drawing.Size(75, 33)
        Me.btnCloseForm.TabIndex = 318
        Me.btnCloseForm.Text = "Close"
        Me.btnCloseForm.UseCompatibleTextRendering = True
        Me.btnCloseForm.UseVisualStyleBackColor = True
        '
        'cboGridLineWidth
        '
        Me.cboGridLineWidth.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboGridLineWidth.FormattingEnabled = True
        Me.cboGridLineWidth.Location = New System.Drawing.Point(134, 87)
        Me.cboGridLineWidth.Name = "cboGridLineWidth"
        Me.cboGridLineWidth.Size = New System.Drawing.Size(66, 21)
        Me.cboGridLineWidth.TabIndex = 202
        Me.cboGridLineWidth.Text = " Select"
        '
        'cboBorderWidth
        '
        Me.cboBorderWidth.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboBorderWidth.FormattingEnabled = True
        Me.cboBorderWidth.Location = New System.Drawing.Point(134, 39)
        Me.cboBorderWidth.Name = "cboBorderWidth"
        Me.cboBorderWidth.Size = New System.Drawing.Size(66, 21)
        Me.cboBorderWidth.TabIndex = 200
        Me.cboBorderWidth.Text = " Select"
        Me.cboBorderWidth.Visible = False
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.Location = New System.Drawing.Point(25, 42)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(41, 17)
        Me.Label38.TabIndex = 199
        Me.Label38.Text = "Border:"
        Me.Label38.UseCompatibleTextRendering = True
        Me.Label38.Visible = False
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.Location = New System.Drawing.Point(6, 16)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(69, 19)
        Me.Label39.TabIndex = 198
        Me.Label39.Text = "Line Widths"
        Me.Label39.UseCompatibleTextRendering = True
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.Location = New System.Drawing.Point(25, 66)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(33, 17)
        Me.Label40.TabIndex = 190
        Me.Label40.Text = "Axes:"
        Me.Label40.UseCompatibleTextRendering = True
        '
        'cboAxisWidth
        '
        Me.cboAxisWidth.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboAxisWidth.FormattingEnabled = True
        Me.cboAxisWidth.Location = New System.Drawing.Point(134, 63)
        Me.cboAxisWidth.Name = "cboAxisWidth"
        Me.cboAxisWidth.Size = New System.Drawing.Size(66, 21)
        Me.cboAxisWidth.TabIndex = 197
        Me.cboAxisWidth.Text = " Select"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.Location = New System.Drawing.Point(25, 90)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(59, 17)
        Me.Label37.TabIndex = 201
        Me.Label37.Text = "Grid Lines:"
        Me.Label37.UseCompatibleTextRendering = True
        '
        'Label23
        '
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(527, 101)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(160, 53)
        Me.Label23.TabIndex = 326
        Me.Label23.Text = "Note: to omit graph title, leave the input box blank."
        Me.Label23.UseCompatibleTextRendering = True
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.Label37)
        Me.GroupBox7.Controls.Add(Me.cboGridLineWidth)
        Me.GroupBox7.Controls.Add(Me.cboBorderWidth)
        Me.GroupBox7.Controls.Add(Me.Label38)
        Me.GroupBox7.Controls.Add(Me.Label39)
        Me.GroupBox7.Controls.Add(Me.Label40)
        Me.GroupBox7.Controls.Add(Me.cboAxisWidth)
        Me.GroupBox7.Location = New System.Drawing.Point(578, 375)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(216, 118)
        Me.GroupBox7.TabIndex = 331
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.UseCompatibleTextRendering = True
        '
        'txtTest
        '
        Me.txtTest.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTest.Location = New System.Drawing.Point(712, 32)
        Me.txtTest.Name = "txtTest"
        Me.txtTest.Size = New System.Drawing.Size(66, 22)
        Me.txtTest.TabIndex = 332
        Me.txtTest.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtTest.Visible = False
        '
        'Polar_Define
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(838, 650)
        Me.Controls.Add(Me.txtTest)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnPrintOptions)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.btnCreateGraph)
        Me.Controls.Add(Me.btnPrint)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.btnCloseForm)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.GroupBox7)
        Me.Name = "Polar_Define"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Define a Polar Graph"
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lblDefaultInches As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtMaxR As System.Windows.Forms.TextBox
    Friend WithEvents radShowErrorCheckNo As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents radShowErrorCheckYes As System.Windows.Forms.RadioButton
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents lblThetaAxis As System.Windows.Forms.Label
    Friend WithEvents btnPrintOptions As System.Windows.Forms.Button
    Friend WithEvents cboGraphSize As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents txtGraphTitle As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btnCreateGraph As System.Windows.Forms.Button
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents btnPrint As System.Windows.Forms.Button
    Friend WithEvents txtN_MajorR As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtN_MajorY As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents txtN_MinorR As System.Windows.Forms.TextBox
    Friend WithEvents txtMinR As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents cboNumberFont As System.Windows.Forms.ComboBox
    Friend WithEvents cboTitleFont As System.Windows.Forms.ComboBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents cboAxisFont As System.Windows.Forms.ComboBox
    Friend WithEvents btnCloseForm As System.Windows.Forms.Button
    Friend WithEvents cboGridLineWidth As System.Windows.Forms.ComboBox
    Friend WithEvents cboBorderWidth As System.Windows.Forms.ComboBox
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents cboAxisWidth As System.Windows.Forms.ComboBox
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents cbo_DegreesRadians As System.Windows.Forms.ComboBox
    Friend WithEvents radNumbersNo As System.Windows.Forms.RadioButton
    Friend WithEvents radNumbersYes As System.Windows.Forms.RadioButton
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtN_MinorY As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents txtTest As System.Windows.Forms.TextBox
End Class
