Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents btnEnterTime As System.Windows.Forms.Button
    Friend WithEvents lblHours As System.Windows.Forms.Label
    Friend WithEvents lblMinutes As System.Windows.Forms.Label
    Friend WithEvents btnGetTotMinutes As System.Windows.Forms.Button
    Friend WithEvents gbPart1 As System.Windows.Forms.GroupBox
    Friend WithEvents gbPart2 As System.Windows.Forms.GroupBox
    Friend WithEvents gbPart3 As System.Windows.Forms.GroupBox
    Friend WithEvents btnEnterTime2 As System.Windows.Forms.Button
    Friend WithEvents btnDifference As System.Windows.Forms.Button
    Friend WithEvents lblHours2 As System.Windows.Forms.Label
    Friend WithEvents lblMinutes2 As System.Windows.Forms.Label

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.btnEnterTime = New System.Windows.Forms.Button()
        Me.lblHours = New System.Windows.Forms.Label()
        Me.lblMinutes = New System.Windows.Forms.Label()
        Me.btnGetTotMinutes = New System.Windows.Forms.Button()
        Me.gbPart1 = New System.Windows.Forms.GroupBox()
        Me.gbPart2 = New System.Windows.Forms.GroupBox()
        Me.gbPart3 = New System.Windows.Forms.GroupBox()
        Me.lblHours2 = New System.Windows.Forms.Label()
        Me.btnEnterTime2 = New System.Windows.Forms.Button()
        Me.lblMinutes2 = New System.Windows.Forms.Label()
        Me.btnDifference = New System.Windows.Forms.Button()
        Me.gbPart1.SuspendLayout()
        Me.gbPart2.SuspendLayout()
        Me.gbPart3.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnEnterTime
        '
        Me.btnEnterTime.Location = New System.Drawing.Point(104, 48)
        Me.btnEnterTime.Name = "btnEnterTime"
        Me.btnEnterTime.TabIndex = 0
        Me.btnEnterTime.Text = "Enter time"
        '
        'lblHours
        '
        Me.lblHours.Location = New System.Drawing.Point(8, 32)
        Me.lblHours.Name = "lblHours"
        Me.lblHours.Size = New System.Drawing.Size(88, 16)
        Me.lblHours.TabIndex = 1
        Me.lblHours.Text = "Hours: 0"
        '
        'lblMinutes
        '
        Me.lblMinutes.Location = New System.Drawing.Point(8, 56)
        Me.lblMinutes.Name = "lblMinutes"
        Me.lblMinutes.Size = New System.Drawing.Size(88, 16)
        Me.lblMinutes.TabIndex = 2
        Me.lblMinutes.Text = "Minutes: 0"
        '
        'btnGetTotMinutes
        '
        Me.btnGetTotMinutes.Location = New System.Drawing.Point(8, 24)
        Me.btnGetTotMinutes.Name = "btnGetTotMinutes"
        Me.btnGetTotMinutes.Size = New System.Drawing.Size(176, 24)
        Me.btnGetTotMinutes.TabIndex = 3
        Me.btnGetTotMinutes.Text = "Get total minutes from Part 1"
        '
        'gbPart1
        '
        Me.gbPart1.Controls.Add(Me.lblHours)
        Me.gbPart1.Controls.Add(Me.btnEnterTime)
        Me.gbPart1.Controls.Add(Me.lblMinutes)
        Me.gbPart1.Location = New System.Drawing.Point(8, 8)
        Me.gbPart1.Name = "gbPart1"
        Me.gbPart1.Size = New System.Drawing.Size(192, 80)
        Me.gbPart1.TabIndex = 4
        Me.gbPart1.TabStop = False
        Me.gbPart1.Text = "Part 1"
        '
        'gbPart2
        '
        Me.gbPart2.Controls.Add(Me.btnGetTotMinutes)
        Me.gbPart2.Location = New System.Drawing.Point(8, 104)
        Me.gbPart2.Name = "gbPart2"
        Me.gbPart2.Size = New System.Drawing.Size(192, 64)
        Me.gbPart2.TabIndex = 5
        Me.gbPart2.TabStop = False
        Me.gbPart2.Text = "Part 2"
        '
        'gbPart3
        '
        Me.gbPart3.Controls.Add(Me.btnDifference)
        Me.gbPart3.Controls.Add(Me.lblHours2)
        Me.gbPart3.Controls.Add(Me.btnEnterTime2)
        Me.gbPart3.Controls.Add(Me.lblMinutes2)
        Me.gbPart3.Location = New System.Drawing.Point(8, 200)
        Me.gbPart3.Name = "gbPart3"
        Me.gbPart3.Size = New System.Drawing.Size(192, 120)
        Me.gbPart3.TabIndex = 6
        Me.gbPart3.TabStop = False
        Me.gbPart3.Text = "Part 3"
        '
        'lblHours2
        '
        Me.lblHours2.Location = New System.Drawing.Point(8, 24)
        Me.lblHours2.Name = "lblHours2"
        Me.lblHours2.Size = New System.Drawing.Size(88, 16)
        Me.lblHours2.TabIndex = 4
        Me.lblHours2.Text = "Hours2: 0"
        '
        'btnEnterTime2
        '
        Me.btnEnterTime2.Location = New System.Drawing.Point(107, 16)
        Me.btnEnterTime2.Name = "btnEnterTime2"
        Me.btnEnterTime2.TabIndex = 3
        Me.btnEnterTime2.Text = "Enter time"
        '
        'lblMinutes2
        '
        Me.lblMinutes2.Location = New System.Drawing.Point(11, 48)
        Me.lblMinutes2.Name = "lblMinutes2"
        Me.lblMinutes2.Size = New System.Drawing.Size(88, 16)
        Me.lblMinutes2.TabIndex = 5
        Me.lblMinutes2.Text = "Minutes2: 0"
        '
        'btnDifference
        '
        Me.btnDifference.Location = New System.Drawing.Point(8, 88)
        Me.btnDifference.Name = "btnDifference"
        Me.btnDifference.Size = New System.Drawing.Size(176, 23)
        Me.btnDifference.TabIndex = 6
        Me.btnDifference.Text = "Get difference"
        '
        'frmMain
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(224, 342)
        Me.Controls.Add(Me.gbPart3)
        Me.Controls.Add(Me.gbPart2)
        Me.Controls.Add(Me.gbPart1)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Some time stuff"
        Me.gbPart1.ResumeLayout(False)
        Me.gbPart2.ResumeLayout(False)
        Me.gbPart3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
