<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TIA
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TIA))
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.RadioButton22 = New System.Windows.Forms.RadioButton()
        Me.RadioButton21 = New System.Windows.Forms.RadioButton()
        Me.RadioButton20 = New System.Windows.Forms.RadioButton()
        Me.TrackBar106 = New System.Windows.Forms.TrackBar()
        Me.TrackBar102 = New System.Windows.Forms.TrackBar()
        Me.TrackBar103 = New System.Windows.Forms.TrackBar()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.GroupBox10.SuspendLayout()
        CType(Me.TrackBar106, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar102, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar103, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.Label28)
        Me.GroupBox10.Controls.Add(Me.Label27)
        Me.GroupBox10.Controls.Add(Me.RadioButton22)
        Me.GroupBox10.Controls.Add(Me.RadioButton21)
        Me.GroupBox10.Controls.Add(Me.RadioButton20)
        Me.GroupBox10.Controls.Add(Me.TrackBar106)
        Me.GroupBox10.Controls.Add(Me.TrackBar102)
        Me.GroupBox10.Controls.Add(Me.TrackBar103)
        Me.GroupBox10.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.GroupBox10.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(383, 181)
        Me.GroupBox10.TabIndex = 148
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "Triangular Inequality Average"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(40, 156)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(94, 13)
        Me.Label28.TabIndex = 7
        Me.Label28.Text = "Stripe Frequency *"
        '
        'Label27
        '
        Me.Label27.Location = New System.Drawing.Point(8, 93)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(248, 18)
        Me.Label27.TabIndex = 6
        Me.Label27.Text = "Upper Bound % / Lower Bound % Iteration Range"
        '
        'RadioButton22
        '
        Me.RadioButton22.AutoSize = True
        Me.RadioButton22.Location = New System.Drawing.Point(229, 54)
        Me.RadioButton22.Name = "RadioButton22"
        Me.RadioButton22.Size = New System.Drawing.Size(71, 17)
        Me.RadioButton22.TabIndex = 5
        Me.RadioButton22.Text = "Curvature"
        Me.ToolTip1.SetToolTip(Me.RadioButton22, "Curvature Average processing of main image")
        Me.RadioButton22.UseVisualStyleBackColor = True
        '
        'RadioButton21
        '
        Me.RadioButton21.AutoSize = True
        Me.RadioButton21.Location = New System.Drawing.Point(229, 124)
        Me.RadioButton21.Name = "RadioButton21"
        Me.RadioButton21.Size = New System.Drawing.Size(59, 17)
        Me.RadioButton21.TabIndex = 4
        Me.RadioButton21.Text = "Stripe *"
        Me.ToolTip1.SetToolTip(Me.RadioButton21, "Stripe Average processing of main image")
        Me.RadioButton21.UseVisualStyleBackColor = True
        '
        'RadioButton20
        '
        Me.RadioButton20.AutoSize = True
        Me.RadioButton20.Checked = True
        Me.RadioButton20.Location = New System.Drawing.Point(229, 25)
        Me.RadioButton20.Name = "RadioButton20"
        Me.RadioButton20.Size = New System.Drawing.Size(120, 17)
        Me.RadioButton20.TabIndex = 3
        Me.RadioButton20.TabStop = True
        Me.RadioButton20.Text = "Triangular Inequality"
        Me.ToolTip1.SetToolTip(Me.RadioButton20, "Traingular Average Processing of main image")
        Me.RadioButton20.UseVisualStyleBackColor = True
        '
        'TrackBar106
        '
        Me.TrackBar106.Location = New System.Drawing.Point(11, 124)
        Me.TrackBar106.Maximum = 30
        Me.TrackBar106.Minimum = 1
        Me.TrackBar106.Name = "TrackBar106"
        Me.TrackBar106.Size = New System.Drawing.Size(185, 45)
        Me.TrackBar106.TabIndex = 2
        Me.ToolTip1.SetToolTip(Me.TrackBar106, "Frequency of Stripes for Stripe Average")
        Me.TrackBar106.Value = 1
        '
        'TrackBar102
        '
        Me.TrackBar102.Location = New System.Drawing.Point(11, 54)
        Me.TrackBar102.Maximum = 100
        Me.TrackBar102.Name = "TrackBar102"
        Me.TrackBar102.Size = New System.Drawing.Size(185, 45)
        Me.TrackBar102.TabIndex = 1
        Me.TrackBar102.TickFrequency = 10
        Me.ToolTip1.SetToolTip(Me.TrackBar102, "Lower Bound %")
        '
        'TrackBar103
        '
        Me.TrackBar103.Location = New System.Drawing.Point(11, 18)
        Me.TrackBar103.Maximum = 100
        Me.TrackBar103.Name = "TrackBar103"
        Me.TrackBar103.Size = New System.Drawing.Size(185, 45)
        Me.TrackBar103.TabIndex = 0
        Me.TrackBar103.TickFrequency = 10
        Me.ToolTip1.SetToolTip(Me.TrackBar103, "Upper Bound %")
        Me.TrackBar103.Value = 100
        '
        'TIA
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.ClientSize = New System.Drawing.Size(404, 202)
        Me.Controls.Add(Me.GroupBox10)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(600, 235)
        Me.Name = "TIA"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        CType(Me.TrackBar106, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar102, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar103, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GroupBox10 As GroupBox
    Friend WithEvents Label28 As Label
    Friend WithEvents Label27 As Label
    Friend WithEvents RadioButton22 As RadioButton
    Friend WithEvents RadioButton21 As RadioButton
    Friend WithEvents RadioButton20 As RadioButton
    Friend WithEvents TrackBar106 As TrackBar
    Friend WithEvents TrackBar102 As TrackBar
    Friend WithEvents TrackBar103 As TrackBar
    Friend WithEvents ToolTip1 As ToolTip
End Class
