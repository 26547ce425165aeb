<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormAutoSort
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormAutoSort))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.LineRB = New System.Windows.Forms.RadioButton()
        Me.SpaceRB = New System.Windows.Forms.RadioButton()
        Me.OtherRB = New System.Windows.Forms.RadioButton()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TabRB = New System.Windows.Forms.RadioButton()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(20, 31)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(205, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Specify how you want to sort items or text:"
        '
        'LineRB
        '
        Me.LineRB.AutoSize = True
        Me.LineRB.Location = New System.Drawing.Point(23, 58)
        Me.LineRB.Name = "LineRB"
        Me.LineRB.Size = New System.Drawing.Size(60, 17)
        Me.LineRB.TabIndex = 1
        Me.LineRB.TabStop = True
        Me.LineRB.Text = "By Line"
        Me.LineRB.UseVisualStyleBackColor = True
        '
        'SpaceRB
        '
        Me.SpaceRB.AutoSize = True
        Me.SpaceRB.Location = New System.Drawing.Point(89, 58)
        Me.SpaceRB.Name = "SpaceRB"
        Me.SpaceRB.Size = New System.Drawing.Size(71, 17)
        Me.SpaceRB.TabIndex = 2
        Me.SpaceRB.TabStop = True
        Me.SpaceRB.Text = "By Space"
        Me.SpaceRB.UseVisualStyleBackColor = True
        '
        'OtherRB
        '
        Me.OtherRB.AutoSize = True
        Me.OtherRB.Location = New System.Drawing.Point(23, 81)
        Me.OtherRB.Name = "OtherRB"
        Me.OtherRB.Size = New System.Drawing.Size(165, 17)
        Me.OtherRB.TabIndex = 3
        Me.OtherRB.TabStop = True
        Me.OtherRB.Text = "Other (Please Specify Below:)"
        Me.OtherRB.UseVisualStyleBackColor = True
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(23, 117)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(249, 20)
        Me.TextBox1.TabIndex = 4
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(20, 101)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(252, 13)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "Enter a specific char or text that you want to sort by:"
        '
        'TabRB
        '
        Me.TabRB.AutoSize = True
        Me.TabRB.Location = New System.Drawing.Point(166, 58)
        Me.TabRB.Name = "TabRB"
        Me.TabRB.Size = New System.Drawing.Size(59, 17)
        Me.TabRB.TabIndex = 6
        Me.TabRB.TabStop = True
        Me.TabRB.Text = "By Tab"
        Me.TabRB.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.LineRB)
        Me.GroupBox1.Controls.Add(Me.TabRB)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.SpaceRB)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.OtherRB)
        Me.GroupBox1.Controls.Add(Me.TextBox1)
        Me.GroupBox1.Location = New System.Drawing.Point(15, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(293, 156)
        Me.GroupBox1.TabIndex = 7
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Original:"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(128, 174)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 10
        Me.Button1.Text = "Sort"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'FormAutoSort
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(328, 207)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormAutoSort"
        Me.Text = "Auto Sorting"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents LineRB As System.Windows.Forms.RadioButton
    Friend WithEvents SpaceRB As System.Windows.Forms.RadioButton
    Friend WithEvents OtherRB As System.Windows.Forms.RadioButton
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TabRB As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
End Class
