<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TestData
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
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.cbWGID = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.wbExp = New System.Windows.Forms.WebBrowser()
        Me.Splitter1 = New System.Windows.Forms.Splitter()
        Me.wbDetail = New System.Windows.Forms.WebBrowser()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.cbWGID)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(880, 37)
        Me.Panel1.TabIndex = 3
        '
        'cbWGID
        '
        Me.cbWGID.FormattingEnabled = True
        Me.cbWGID.Location = New System.Drawing.Point(107, 10)
        Me.cbWGID.Name = "cbWGID"
        Me.cbWGID.Size = New System.Drawing.Size(121, 21)
        Me.cbWGID.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(22, 13)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(79, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Word Group ID"
        '
        'wbExp
        '
        Me.wbExp.Dock = System.Windows.Forms.DockStyle.Left
        Me.wbExp.Location = New System.Drawing.Point(0, 37)
        Me.wbExp.MinimumSize = New System.Drawing.Size(20, 20)
        Me.wbExp.Name = "wbExp"
        Me.wbExp.Size = New System.Drawing.Size(439, 431)
        Me.wbExp.TabIndex = 4
        '
        'Splitter1
        '
        Me.Splitter1.Location = New System.Drawing.Point(439, 37)
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(3, 431)
        Me.Splitter1.TabIndex = 5
        Me.Splitter1.TabStop = False
        '
        'wbDetail
        '
        Me.wbDetail.Dock = System.Windows.Forms.DockStyle.Fill
        Me.wbDetail.Location = New System.Drawing.Point(442, 37)
        Me.wbDetail.MinimumSize = New System.Drawing.Size(20, 20)
        Me.wbDetail.Name = "wbDetail"
        Me.wbDetail.Size = New System.Drawing.Size(438, 431)
        Me.wbDetail.TabIndex = 6
        '
        'TestData
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(880, 468)
        Me.Controls.Add(Me.wbDetail)
        Me.Controls.Add(Me.Splitter1)
        Me.Controls.Add(Me.wbExp)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "TestData"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "TestData"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents wbExp As System.Windows.Forms.WebBrowser
    Friend WithEvents Splitter1 As System.Windows.Forms.Splitter
    Friend WithEvents wbDetail As System.Windows.Forms.WebBrowser
    Friend WithEvents cbWGID As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
