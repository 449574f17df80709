<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BulkyWebShots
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(BulkyWebShots))
        Me.credit = New System.Windows.Forms.LinkLabel
        Me.start_screenshots = New System.Windows.Forms.Button
        Me.websites = New System.Windows.Forms.TextBox
        Me.SuspendLayout()
        '
        'credit
        '
        Me.credit.AutoSize = True
        Me.credit.Location = New System.Drawing.Point(227, 263)
        Me.credit.Name = "credit"
        Me.credit.Size = New System.Drawing.Size(165, 13)
        Me.credit.TabIndex = 0
        Me.credit.TabStop = True
        Me.credit.Text = "Frontend Created by JohnDoe"
        '
        'start_screenshots
        '
        Me.start_screenshots.Location = New System.Drawing.Point(12, 258)
        Me.start_screenshots.Name = "start_screenshots"
        Me.start_screenshots.Size = New System.Drawing.Size(192, 23)
        Me.start_screenshots.TabIndex = 1
        Me.start_screenshots.Text = "Start Taking Bulk Screenshots"
        Me.start_screenshots.UseVisualStyleBackColor = True
        '
        'websites
        '
        Me.websites.Location = New System.Drawing.Point(12, 12)
        Me.websites.Multiline = True
        Me.websites.Name = "websites"
        Me.websites.Size = New System.Drawing.Size(380, 240)
        Me.websites.TabIndex = 2
        '
        'BulkyWebShots
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(407, 294)
        Me.Controls.Add(Me.websites)
        Me.Controls.Add(Me.start_screenshots)
        Me.Controls.Add(Me.credit)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "BulkyWebShots"
        Me.Text = "BulkyWebShots - Bulk Website Screenshot Creator"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents credit As System.Windows.Forms.LinkLabel
    Friend WithEvents start_screenshots As System.Windows.Forms.Button
    Friend WithEvents websites As System.Windows.Forms.TextBox

End Class
