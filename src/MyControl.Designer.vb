<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MyControl
    Inherits System.Windows.Forms.UserControl

    'UserControl 重写 Dispose，以清理组件列表。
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

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label_Name = New System.Windows.Forms.Label
        Me.myTrackBar1 = New System.Windows.Forms.TrackBar
        Me.NumericUpDown1 = New System.Windows.Forms.NumericUpDown
        Me.Label_Unit = New System.Windows.Forms.Label
        Me.Label_Range = New System.Windows.Forms.Label
        Me.Label_Value = New System.Windows.Forms.Label
        CType(Me.myTrackBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label_Name
        '
        Me.Label_Name.Location = New System.Drawing.Point(3, 8)
        Me.Label_Name.Name = "Label_Name"
        Me.Label_Name.Size = New System.Drawing.Size(112, 17)
        Me.Label_Name.TabIndex = 0
        '
        'myTrackBar1
        '
        Me.myTrackBar1.AutoSize = False
        Me.myTrackBar1.Location = New System.Drawing.Point(135, 3)
        Me.myTrackBar1.Name = "myTrackBar1"
        Me.myTrackBar1.Size = New System.Drawing.Size(160, 26)
        Me.myTrackBar1.TabIndex = 1
        Me.myTrackBar1.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'NumericUpDown1
        '
        Me.NumericUpDown1.Location = New System.Drawing.Point(320, 5)
        Me.NumericUpDown1.Name = "NumericUpDown1"
        Me.NumericUpDown1.Size = New System.Drawing.Size(62, 20)
        Me.NumericUpDown1.TabIndex = 2
        '
        'Label_Unit
        '
        Me.Label_Unit.Location = New System.Drawing.Point(345, 8)
        Me.Label_Unit.Name = "Label_Unit"
        Me.Label_Unit.Size = New System.Drawing.Size(32, 17)
        Me.Label_Unit.TabIndex = 3
        '
        'Label_Range
        '
        Me.Label_Range.Location = New System.Drawing.Point(385, 8)
        Me.Label_Range.Name = "Label_Range"
        Me.Label_Range.Size = New System.Drawing.Size(85, 17)
        Me.Label_Range.TabIndex = 4
        '
        'Label_Value
        '
        Me.Label_Value.Location = New System.Drawing.Point(472, 8)
        Me.Label_Value.Name = "Label_Value"
        Me.Label_Value.Size = New System.Drawing.Size(70, 17)
        Me.Label_Value.TabIndex = 5
        '
        'MyControl
        '
        Me.Controls.Add(Me.Label_Name)
        Me.Controls.Add(Me.myTrackBar1)
        Me.Controls.Add(Me.NumericUpDown1)
        Me.Controls.Add(Me.Label_Unit)
        Me.Controls.Add(Me.Label_Range)
        Me.Controls.Add(Me.Label_Value)
        Me.Name = "MyControl"
        Me.Size = New System.Drawing.Size(545, 32)
        CType(Me.myTrackBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label_Name As System.Windows.Forms.Label
    Friend WithEvents myTrackBar1 As System.Windows.Forms.TrackBar
    Friend WithEvents NumericUpDown1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label_Unit As System.Windows.Forms.Label
    Friend WithEvents Label_Range As System.Windows.Forms.Label
    Friend WithEvents Label_Value As System.Windows.Forms.Label
End Class
