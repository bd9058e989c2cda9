<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AccountSelected
    Inherits System.Windows.Forms.Form

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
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

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.PepButton1 = New PepButton()
        Me.PepButton2 = New PepButton()
        Me.SuspendLayout()
        '
        'ListBox1
        '
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.Location = New System.Drawing.Point(12, 12)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(260, 160)
        Me.ListBox1.TabIndex = 0
        '
        'PepButton1
        '
        Me.PepButton1.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.PepButton1.Location = New System.Drawing.Point(12, 182)
        Me.PepButton1.Name = "PepButton1"
        Me.PepButton1.Size = New System.Drawing.Size(125, 28)
        Me.PepButton1.TabIndex = 1
        Me.PepButton1.Text = "OK"
        '
        'PepButton2
        '
        Me.PepButton2.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.PepButton2.Location = New System.Drawing.Point(147, 182)
        Me.PepButton2.Name = "PepButton2"
        Me.PepButton2.Size = New System.Drawing.Size(125, 28)
        Me.PepButton2.TabIndex = 2
        Me.PepButton2.Text = "Annuler"
        '
        'AccountSelected
        '
        Me.AcceptButton = Me.PepButton1
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.PepButton2
        Me.ClientSize = New System.Drawing.Size(284, 222)
        Me.Controls.Add(Me.ListBox1)
        Me.Controls.Add(Me.PepButton1)
        Me.Controls.Add(Me.PepButton2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "AccountSelected"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.ResumeLayout(False)

    End Sub


    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents PepButton1 As PepButton
    Friend WithEvents PepButton2 As PepButton
End Class
