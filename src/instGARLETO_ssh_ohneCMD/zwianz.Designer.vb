Namespace instGARLETO_ssh_ohneCMD
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class zwianz
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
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

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lbzwianz = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'lbzwianz
        '
        Me.lbzwianz.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbzwianz.Location = New System.Drawing.Point(0, 0)
        Me.lbzwianz.Name = "lbzwianz"
        Me.lbzwianz.Size = New System.Drawing.Size(300, 60)
        Me.lbzwianz.TabIndex = 0
        Me.lbzwianz.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'zwianz
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(300, 60)
        Me.Controls.Add(Me.lbzwianz)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "zwianz"
        Me.Opacity = 0.9R
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "zwianz"
        Me.TopMost = True
        Me.TransparencyKey = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lbzwianz As System.Windows.Forms.Label
End Class
End Namespace
