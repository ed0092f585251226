<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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
        Me.txtPath = New System.Windows.Forms.TextBox()
        Me.btnOpen = New System.Windows.Forms.Button()
        Me.SplitBlock = New System.Windows.Forms.Button()
        Me.SplitUnblock = New System.Windows.Forms.Button()
        Me.btnnewpass = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'txtPath
        '
        Me.txtPath.Location = New System.Drawing.Point(12, 12)
        Me.txtPath.Name = "txtPath"
        Me.txtPath.ReadOnly = True
        Me.txtPath.Size = New System.Drawing.Size(342, 29)
        Me.txtPath.TabIndex = 0
        '
        'btnOpen
        '
        Me.btnOpen.Location = New System.Drawing.Point(360, 12)
        Me.btnOpen.Name = "btnOpen"
        Me.btnOpen.Size = New System.Drawing.Size(96, 29)
        Me.btnOpen.TabIndex = 1
        Me.btnOpen.Text = "&Open"
        Me.btnOpen.UseVisualStyleBackColor = True
        '
        'SplitBlock
        '
        Me.SplitBlock.Location = New System.Drawing.Point(12, 53)
        Me.SplitBlock.Name = "SplitBlock"
        Me.SplitBlock.Size = New System.Drawing.Size(96, 47)
        Me.SplitBlock.TabIndex = 2
        Me.SplitBlock.Text = "&Block"
        Me.SplitBlock.UseVisualStyleBackColor = True
        '
        'SplitUnblock
        '
        Me.SplitUnblock.Location = New System.Drawing.Point(114, 53)
        Me.SplitUnblock.Name = "SplitUnblock"
        Me.SplitUnblock.Size = New System.Drawing.Size(96, 47)
        Me.SplitUnblock.TabIndex = 3
        Me.SplitUnblock.Text = "&Unblock"
        Me.SplitUnblock.UseVisualStyleBackColor = True
        '
        'btnnewpass
        '
        Me.btnnewpass.Location = New System.Drawing.Point(296, 53)
        Me.btnnewpass.Name = "btnnewpass"
        Me.btnnewpass.Size = New System.Drawing.Size(160, 47)
        Me.btnnewpass.TabIndex = 4
        Me.btnnewpass.Text = "&New Password"
        Me.btnnewpass.UseVisualStyleBackColor = True
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 21.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(468, 112)
        Me.Controls.Add(Me.btnnewpass)
        Me.Controls.Add(Me.SplitUnblock)
        Me.Controls.Add(Me.SplitBlock)
        Me.Controls.Add(Me.btnOpen)
        Me.Controls.Add(Me.txtPath)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Program Blocker"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtPath As System.Windows.Forms.TextBox
    Friend WithEvents btnOpen As System.Windows.Forms.Button
    Friend WithEvents SplitBlock As System.Windows.Forms.Button
    Friend WithEvents SplitUnblock As System.Windows.Forms.Button
    Friend WithEvents btnnewpass As System.Windows.Forms.Button
End Class
