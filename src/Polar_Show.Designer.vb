<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Polar_Show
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
        Me.lblXaxis = New System.Windows.Forms.Label()
        Me.lblGraphTitle = New System.Windows.Forms.Label()
        Me.txtTest = New System.Windows.Forms.TextBox()
        Me.btnPrint = New System.Windows.Forms.Button()
        Me.btnCloseForm = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lblXaxis
        '
        Me.lblXaxis.BackColor = System.Drawing.Color.LightGray
        Me.lblXaxis.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblXaxis.Location = New System.Drawing.Point(60, 695)
        Me.lblXaxis.Name = "lblXaxis"
        Me.lblXaxis.Size = New System.Drawing.Size(640, 23)
        Me.lblXaxis.TabIndex = 302
        Me.lblXaxis.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblXaxis.UseCompatibleTextRendering = True
        Me.lblXaxis.Visible = False
        '
        'lblGraphTitle
        '
        Me.lblGraphTitle.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGraphTitle.Location = New System.Drawing.Point(90, 24)
        Me.lblGraphTitle.Name = "lblGraphTitle"
        Me.lblGraphTitle.Size = New System.Drawing.Size(560, 23)
        Me.lblGraphTitle.TabIndex = 301
        Me.lblGraphTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblGraphTitle.UseCompatibleTextRendering = True
        '
        'txtTest
        '
        Me.txtTest.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtTest.Location = New System.Drawing.Point(776, 36)
        Me.txtTest.Multiline = True
        Me.txtTest.Name = "txtTest"
        Me.txtTest.ReadOnly = True
        Me.txtTest.Size = New System.Drawing.Size(220, 643)
        Me.txtTest.TabIndex = 300
        Me.txtTest.Visible = False
        '
        'btnPrint
        '
        Me.btnPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPrint.Location = New System.Drawing.Point(776, 685)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(91, 33)
        Me.btnPrint.TabIndex = 299
        Me.btnPrint.Text = "Print"
        Me.btnPrint.UseCompatibleTextRendering = True
        Me.btnPrint.UseVisualStyleBackColor = True
        '
        'btnCloseForm
        '
        Me.btnCloseForm.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCloseForm.Location = New System.Drawing.Point(905, 685)
        Me.btnCloseForm.Name = "btnCloseForm"
        Me.btnCloseForm.Size = New System.Drawing.Size(91, 33)
        Me.btnCloseForm.TabIndex = 298
        Me.btnCloseForm.Text = "Close"
        Me.btnCloseForm.UseCompatibleTextRendering = True
        Me.btnCloseForm.UseVisualStyleBackColor = True
        '
        'Polar_Show
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1008, 730)
        Me.Controls.Add(Me.lblXaxis)
        Me.Controls.Add(Me.lblGraphTitle)
        Me.Controls.Add(Me.txtTest)
        Me.Controls.Add(Me.btnPrint)
        Me.Controls.Add(Me.btnCloseForm)
        Me.Name = "Polar_Show"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Polar Graph"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblXaxis As System.Windows.Forms.Label
    Friend WithEvents lblGraphTitle As System.Windows.Forms.Label
    Friend WithEvents txtTest As System.Windows.Forms.TextBox
    Friend WithEvents btnPrint As System.Windows.Forms.Button
    Friend WithEvents btnCloseForm As System.Windows.Forms.Button
End Class
