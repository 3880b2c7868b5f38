<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class logfrm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.r1 = New System.Windows.Forms.RichTextBox
        Me.SuspendLayout()
        '
        'r1
        '
        Me.r1.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.r1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.r1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.r1.ForeColor = System.Drawing.Color.DarkBlue
        Me.r1.Location = New System.Drawing.Point(0, 0)
        Me.r1.Name = "r1"
        Me.r1.Size = New System.Drawing.Size(1026, 537)
        Me.r1.TabIndex = 0
        Me.r1.Text = ""
        '
        'logfrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DarkSlateGray
        Me.ClientSize = New System.Drawing.Size(1026, 537)
        Me.Controls.Add(Me.r1)
        Me.Name = "logfrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Log file"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents r1 As System.Windows.Forms.RichTextBox
End Class
