Namespace instGARLETO_ssh_ohneCMD
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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
        Me.ToggleEditor = New System.Windows.Forms.Button()
        Me.BatchBuildTextFile = New System.Windows.Forms.Button()
        Me.BuildDrive = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'ToggleEditor
        '
        Me.ToggleEditor.Location = New System.Drawing.Point(12, 12)
        Me.ToggleEditor.Name = "ToggleEditor"
        Me.ToggleEditor.Size = New System.Drawing.Size(132, 23)
        Me.ToggleEditor.TabIndex = 0
        Me.ToggleEditor.UseVisualStyleBackColor = True
        '
        'BatchBuildTextFile
        '
        Me.BatchBuildTextFile.Location = New System.Drawing.Point(12, 41)
        Me.BatchBuildTextFile.Name = "BatchBuildTextFile"
        Me.BatchBuildTextFile.Size = New System.Drawing.Size(132, 23)
        Me.BatchBuildTextFile.TabIndex = 1
        Me.BatchBuildTextFile.UseVisualStyleBackColor = True
        '
        'BuildDrive
        '
        Me.BuildDrive.Location = New System.Drawing.Point(12, 70)
        Me.BuildDrive.Name = "BuildDrive"
        Me.BuildDrive.Size = New System.Drawing.Size(132, 23)
        Me.BuildDrive.TabIndex = 2
        Me.BuildDrive.UseVisualStyleBackColor = True
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(480, 260)
        Me.Controls.Add(Me.ToggleEditor)
        Me.Controls.Add(Me.BatchBuildTextFile)
        Me.Controls.Add(Me.BuildDrive)
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Form1"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ToggleEditor As System.Windows.Forms.Button
    Friend WithEvents BatchBuildTextFile As System.Windows.Forms.Button
    Friend WithEvents BuildDrive As System.Windows.Forms.Button
End Class
End Namespace
