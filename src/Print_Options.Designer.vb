<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Print_Options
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
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.radPrinter = New System.Windows.Forms.RadioButton()
        Me.radPreview = New System.Windows.Forms.RadioButton()
        Me.radFile = New System.Windows.Forms.RadioButton()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.radPortrait = New System.Windows.Forms.RadioButton()
        Me.radLandscape = New System.Windows.Forms.RadioButton()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtMarginLeft = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtMarginRight = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtMarginTop = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtMarginBottom = New System.Windows.Forms.TextBox()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.radPrinter)
        Me.GroupBox1.Controls.Add(Me.radPreview)
        Me.GroupBox1.Controls.Add(Me.radFile)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(150, 100)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.Text = "Print Device"
        Me.GroupBox1.UseCompatibleTextRendering = True
        '
        'radPrinter
        '
        Me.radPrinter.AutoSize = True
        Me.radPrinter.TabStop = True
        Me.radPrinter.Location = New System.Drawing.Point(15, 22)
        Me.radPrinter.Name = "radPrinter"
        Me.radPrinter.Size = New System.Drawing.Size(60, 18)
        Me.radPrinter.TabIndex = 1
        Me.radPrinter.Text = "Printer"
        Me.radPrinter.UseCompatibleTextRendering = True
        Me.radPrinter.UseVisualStyleBackColor = True
        '
        'radPreview
        '
        Me.radPreview.AutoSize = True
        Me.radPreview.Location = New System.Drawing.Point(15, 46)
        Me.radPreview.Name = "radPreview"
        Me.radPreview.Size = New System.Drawing.Size(90, 18)
        Me.radPreview.TabIndex = 2
        Me.radPreview.Text = "Print Preview"
        Me.radPreview.UseCompatibleTextRendering = True
        Me.radPreview.UseVisualStyleBackColor = True
        '
        'radFile
        '
        Me.radFile.AutoSize = True
        Me.radFile.Location = New System.Drawing.Point(15, 70)
        Me.radFile.Name = "radFile"
        Me.radFile.Size = New System.Drawing.Size(45, 18)
        Me.radFile.TabIndex = 3
        Me.radFile.Text = "File"
        Me.radFile.UseCompatibleTextRendering = True
        Me.radFile.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.radPortrait)
        Me.GroupBox2.Controls.Add(Me.radLandscape)
        Me.GroupBox2.Location = New System.Drawing.Point(180, 12)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(150, 100)
        Me.GroupBox2.TabIndex = 4
        Me.GroupBox2.Text = "Orientation"
        Me.GroupBox2.UseCompatibleTextRendering = True
        '
        'radPortrait
        '
        Me.radPortrait.AutoSize = True
        Me.radPortrait.TabStop = True
        Me.radPortrait.Location = New System.Drawing.Point(15, 22)
        Me.radPortrait.Name = "radPortrait"
        Me.radPortrait.Size = New System.Drawing.Size(60, 18)
        Me.radPortrait.TabIndex = 5
        Me.radPortrait.Text = "Portrait"
        Me.radPortrait.UseCompatibleTextRendering = True
        Me.radPortrait.UseVisualStyleBackColor = True
        '
        'radLandscape
        '
        Me.radLandscape.AutoSize = True
        Me.radLandscape.Location = New System.Drawing.Point(15, 46)
        Me.radLandscape.Name = "radLandscape"
        Me.radLandscape.Size = New System.Drawing.Size(75, 18)
        Me.radLandscape.TabIndex = 6
        Me.radLandscape.Text = "Landscape"
        Me.radLandscape.UseCompatibleTextRendering = True
        Me.radLandscape.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label1)
        Me.GroupBox3.Controls.Add(Me.txtMarginLeft)
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Controls.Add(Me.txtMarginRight)
        Me.GroupBox3.Controls.Add(Me.Label3)
        Me.GroupBox3.Controls.Add(Me.txtMarginTop)
        Me.GroupBox3.Controls.Add(Me.Label4)
        Me.GroupBox3.Controls.Add(Me.txtMarginBottom)
        Me.GroupBox3.Location = New System.Drawing.Point(12, 124)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(318, 85)
        Me.GroupBox3.TabIndex = 7
        Me.GroupBox3.Text = "Margins (in inches)"
        Me.GroupBox3.UseCompatibleTextRendering = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(15, 25)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(50, 17)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "Left:"
        Me.Label1.UseCompatibleTextRendering = True
        '
        'txtMarginLeft
        '
        Me.txtMarginLeft.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtMarginLeft.Location = New System.Drawing.Point(75, 22)
        Me.txtMarginLeft.Name = "txtMarginLeft"
        Me.txtMarginLeft.Size = New System.Drawing.Size(60, 20)
        Me.txtMarginLeft.TabIndex = 9
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(165, 25)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(50, 17)
        Me.Label2.TabIndex = 10
        Me.Label2.Text = "Right:"
        Me.Label2.UseCompatibleTextRendering = True
        '
        'txtMarginRight
        '
        Me.txtMarginRight.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtMarginRight.Location = New System.Drawing.Point(225, 22)
        Me.txtMarginRight.Name = "txtMarginRight"
        Me.txtMarginRight.Size = New System.Drawing.Size(60, 20)
        Me.txtMarginRight.TabIndex = 11
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(15, 55)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(50, 17)
        Me.Label3.TabIndex = 12
        Me.Label3.Text = "Top:"
        Me.Label3.UseCompatibleTextRendering = True
        '
        'txtMarginTop
        '
        Me.txtMarginTop.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtMarginTop.Location = New System.Drawing.Point(75, 52)
        Me.txtMarginTop.Name = "txtMarginTop"
        Me.txtMarginTop.Size = New System.Drawing.Size(60, 20)
        Me.txtMarginTop.TabIndex = 13
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(165, 55)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(50, 17)
        Me.Label4.TabIndex = 14
        Me.Label4.Text = "Bottom:"
        Me.Label4.UseCompatibleTextRendering = True
        '
        'txtMarginBottom
        '
        Me.txtMarginBottom.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtMarginBottom.Location = New System.Drawing.Point(225, 52)
        Me.txtMarginBottom.Name = "txtMarginBottom"
        Me.txtMarginBottom.Size = New System.Drawing.Size(60, 20)
        Me.txtMarginBottom.TabIndex = 15
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(148, 221)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(88, 30)
        Me.btnOK.TabIndex = 16
        Me.btnOK.Text = "OK"
        Me.btnOK.UseCompatibleTextRendering = True
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(242, 221)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(88, 30)
        Me.btnCancel.TabIndex = 17
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseCompatibleTextRendering = True
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'Print_Options
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(342, 263)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "Print_Options"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Print Options"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents radPrinter As System.Windows.Forms.RadioButton
    Friend WithEvents radPreview As System.Windows.Forms.RadioButton
    Friend WithEvents radFile As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents radPortrait As System.Windows.Forms.RadioButton
    Friend WithEvents radLandscape As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtMarginLeft As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtMarginRight As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtMarginTop As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtMarginBottom As System.Windows.Forms.TextBox
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button

End Class
