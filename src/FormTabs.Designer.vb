<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormTabs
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormTabs))
        Me.TabSpaceSelectNum = New System.Windows.Forms.NumericUpDown
        Me.TabSpacingLabel = New System.Windows.Forms.Label
        Me.TabSpaceSetValue = New System.Windows.Forms.Button
        Me.DefaultTabBtnConfig = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        CType(Me.TabSpaceSelectNum, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TabSpaceSelectNum
        '
        Me.TabSpaceSelectNum.Location = New System.Drawing.Point(82, 61)
        Me.TabSpaceSelectNum.Name = "TabSpaceSelectNum"
        Me.TabSpaceSelectNum.Size = New System.Drawing.Size(58, 20)
        Me.TabSpaceSelectNum.TabIndex = 0
        Me.TabSpaceSelectNum.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TabSpaceSelectNum.Value = New Decimal(New Integer() {4, 0, 0, 0})
        '
        'TabSpacingLabel
        '
        Me.TabSpacingLabel.AutoSize = True
        Me.TabSpacingLabel.Location = New System.Drawing.Point(22, 18)
        Me.TabSpacingLabel.Name = "TabSpacingLabel"
        Me.TabSpacingLabel.Size = New System.Drawing.Size(39, 13)
        Me.TabSpacingLabel.TabIndex = 1
        Me.TabSpacingLabel.Text = "Label3"
        Me.TabSpacingLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TabSpaceSetValue
        '
        Me.TabSpaceSetValue.Location = New System.Drawing.Point(146, 60)
        Me.TabSpaceSetValue.Name = "TabSpaceSetValue"
        Me.TabSpaceSetValue.Size = New System.Drawing.Size(75, 23)
        Me.TabSpaceSetValue.TabIndex = 2
        Me.TabSpaceSetValue.Text = "Set Value"
        Me.TabSpaceSetValue.UseVisualStyleBackColor = True
        '
        'DefaultTabBtnConfig
        '
        Me.DefaultTabBtnConfig.Location = New System.Drawing.Point(112, 126)
        Me.DefaultTabBtnConfig.Name = "DefaultTabBtnConfig"
        Me.DefaultTabBtnConfig.Size = New System.Drawing.Size(75, 23)
        Me.DefaultTabBtnConfig.TabIndex = 3
        Me.DefaultTabBtnConfig.Text = "Default"
        Me.DefaultTabBtnConfig.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(103, 111)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(95, 13)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "(Default Value = 4)"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(39, 86)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(219, 13)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "Set to 0 if you want to disable tabbed spaces"
        '
        'FormTabs
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(304, 159)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.DefaultTabBtnConfig)
        Me.Controls.Add(Me.TabSpaceSetValue)
        Me.Controls.Add(Me.TabSpacingLabel)
        Me.Controls.Add(Me.TabSpaceSelectNum)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormTabs"
        Me.ShowInTaskbar = False
        Me.Text = "Tab Configuration"
        Me.TopMost = True
        CType(Me.TabSpaceSelectNum, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TabSpaceSelectNum As System.Windows.Forms.NumericUpDown
    Friend WithEvents TabSpacingLabel As System.Windows.Forms.Label
    Friend WithEvents TabSpaceSetValue As System.Windows.Forms.Button
    Friend WithEvents DefaultTabBtnConfig As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
End Class
