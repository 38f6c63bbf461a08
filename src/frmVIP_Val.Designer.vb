<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmVIP_Val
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
        Me.ChkEnableVipVal = New System.Windows.Forms.CheckBox()
        Me.TxtVipVal = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'ChkEnableVipVal
        '
        Me.ChkEnableVipVal.AutoSize = True
        Me.ChkEnableVipVal.Location = New System.Drawing.Point(12, 12)
        Me.ChkEnableVipVal.Name = "ChkEnableVipVal"
        Me.ChkEnableVipVal.Size = New System.Drawing.Size(92, 17)
        Me.ChkEnableVipVal.TabIndex = 0
        Me.ChkEnableVipVal.Text = "Enable VipVal"
        Me.ChkEnableVipVal.UseVisualStyleBackColor = True
        '
        'TxtVipVal
        '
        Me.TxtVipVal.Location = New System.Drawing.Point(12, 35)
        Me.TxtVipVal.Name = "TxtVipVal"
        Me.TxtVipVal.Size = New System.Drawing.Size(100, 20)
        Me.TxtVipVal.TabIndex = 1
        Me.TxtVipVal.Text = "0"
        '
        'FrmVIP_Val
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Gold
        Me.ClientSize = New System.Drawing.Size(120, 64)
        Me.Controls.Add(Me.TxtVipVal)
        Me.Controls.Add(Me.ChkEnableVipVal)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "FrmVIP_Val"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "VIP_Val"
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ChkEnableVipVal As System.Windows.Forms.CheckBox
    Friend WithEvents TxtVipVal As System.Windows.Forms.TextBox
End Class
