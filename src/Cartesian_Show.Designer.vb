<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Cartesian_Show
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
        Me.btnCloseForm = New System.Windows.Forms.Button()
        Me.btnPrint = New System.Windows.Forms.Button()
        Me.txtTest = New System.Windows.Forms.TextBox()
        Me.lblGraphTitle = New System.Windows.Forms.Label()
        Me.lblXaxis = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'btnCloseForm
        '
        Me.btnCloseForm.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCloseForm.Location = New System.Drawing.Point(905, 685)
        Me.btnCloseForm.Name = "btnCloseForm"
        Me.btnCloseForm.Size = New System.Drawing.Size(91, 33)
        Me.btnCloseForm.TabIndex = 157
        Me.btnCloseForm.Text = "Close"
        Me.btnCloseForm.UseCompatibleTextRendering = True
        Me.btnCloseForm.UseVisualStyleBackColor = True
        '
        'btnPrint
        '
        Me.btnPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPrint.Location = New System.Drawing.Point(776, 685)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(91, 33)
        Me.btnPrint.TabIndex = 294
        Me.btnPrint.Text = "Print"
        Me.btnPrint.UseCompatibleTextRendering = True
        Me.btnPrint.UseVisualStyleBackColor = True
        '
        'txtTest
        '
        Me.txtTest.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtTest.Location = New System.Drawing.Point(776, 36)
        Me.txtTest.Multiline = True
        Me.txtTest.Name = "txtTest"
        Me.txtTest.ReadOnly = True
        Me.txtTest.Size = New System.Drawing.Size(220, 643)
        Me.txtTest.TabIndex = 295
        Me.txtTest.Visible = False
        '
        'lblGraphTitle
        '
        Me.lblGraphTitle.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGraphTitle.Location = New System.Drawing.Point(60, 19)
        Me.lblGraphTitle.Name = "lblGraphTitle"
        Me.lblGraphTitle.Size = New System.Drawing.Size(640, 23)
        Me.lblGraphTitle.TabIndex = 296
        Me.lblGraphTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblGraphTitle.UseCompatibleTextRendering = True
        '
        'lblXaxis
        '
        Me.lblXaxis.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblXaxis.Location = New System.Drawing.Point(60, 695)
        Me.lblXaxis.Name = "lblXaxis"
        Me.lblXaxis.Size = New System.Drawing.Size(640, 23)
        Me.lblXaxis.TabIndex = 297
        Me.lblXaxis.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblXaxis.UseCompatibleTextRendering = True
        '
        'Cartesian_Show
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
        Me.Name = "Cartesian_Show"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Cartesian Graph"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnCloseForm As System.Windows.Forms.Button
    Friend WithEvents btnPrint As System.Windows.Forms.Button
    Friend WithEvents txtTest As System.Windows.Forms.TextBox
    Friend WithEvents lblGraphTitle As System.Windows.Forms.Label
    Friend WithEvents lblXaxis As System.Windows.Forms.Label
End Class
