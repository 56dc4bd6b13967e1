<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SplashScreen
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            My.Application.SplashScreen = Nothing
        End If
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
        Me.components = New System.ComponentModel.Container()
        Me.MTimer = New System.Windows.Forms.Timer(Me.components)
        Me.lbCopyRight = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'lbCopyRight
        '
        Me.lbCopyRight.AutoSize = True
        Me.lbCopyRight.BackColor = System.Drawing.Color.DarkOrange
        Me.lbCopyRight.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lbCopyRight.ForeColor = System.Drawing.Color.Brown
        Me.lbCopyRight.Location = New System.Drawing.Point(80, 273)
        Me.lbCopyRight.Name = "lbCopyRight"
        Me.lbCopyRight.Size = New System.Drawing.Size(339, 16)
        Me.lbCopyRight.TabIndex = 1
        Me.lbCopyRight.Text = "© 2005 - 2014 Örnek Yazılım Ltd. Sti. Tüm Hakları Saklıdır."
        '
        'SplashScreen
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = My.Resources.Resources.Splash
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ClientSize = New System.Drawing.Size(498, 298)
        Me.ControlBox = False
        Me.Controls.Add(Me.lbCopyRight)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "SplashScreen"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MTimer As System.Windows.Forms.Timer
    Friend WithEvents lbCopyRight As System.Windows.Forms.Label

End Class
