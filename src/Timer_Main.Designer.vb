<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Timer_Main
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Timer_Main))
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.btnStart = New System.Windows.Forms.Button()
        Me.btnStop = New System.Windows.Forms.Button()
        Me.numMin = New System.Windows.Forms.NumericUpDown()
        Me.numSec = New System.Windows.Forms.NumericUpDown()
        Me.lblMin = New System.Windows.Forms.Label()
        Me.lblSec = New System.Windows.Forms.Label()
        Me.lblTime = New System.Windows.Forms.Label()
        Me.timerTips = New System.Windows.Forms.ToolTip(Me.components)
        CType(Me.numMin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numSec, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'btnStart
        '
        Me.btnStart.Location = New System.Drawing.Point(197, 12)
        Me.btnStart.Name = "btnStart"
        Me.btnStart.Size = New System.Drawing.Size(75, 39)
        Me.btnStart.TabIndex = 0
        Me.btnStart.Text = "Start"
        Me.timerTips.SetToolTip(Me.btnStart, "Starts the count down.")
        Me.btnStart.UseVisualStyleBackColor = True
        '
        'btnStop
        '
        Me.btnStop.Location = New System.Drawing.Point(197, 57)
        Me.btnStop.Name = "btnStop"
        Me.btnStop.Size = New System.Drawing.Size(75, 23)
        Me.btnStop.TabIndex = 1
        Me.btnStop.Text = "Stop"
        Me.timerTips.SetToolTip(Me.btnStop, "Manually stops the count down.")
        Me.btnStop.UseVisualStyleBackColor = True
        '
        'numMin
        '
        Me.numMin.Location = New System.Drawing.Point(13, 12)
        Me.numMin.Name = "numMin"
        Me.numMin.Size = New System.Drawing.Size(47, 20)
        Me.numMin.TabIndex = 2
        Me.timerTips.SetToolTip(Me.numMin, "Input amount of minutes to count down. Upper limit is 100.")
        '
        'numSec
        '
        Me.numSec.Location = New System.Drawing.Point(107, 12)
        Me.numSec.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.numSec.Name = "numSec"
        Me.numSec.Size = New System.Drawing.Size(47, 20)
        Me.numSec.TabIndex = 3
        Me.timerTips.SetToolTip(Me.numSec, "Input amount of seconds to count down. Upper limit is 59.")
        '
        'lblMin
        '
        Me.lblMin.AutoSize = True
        Me.lblMin.Location = New System.Drawing.Point(62, 14)
        Me.lblMin.Name = "lblMin"
        Me.lblMin.Size = New System.Drawing.Size(23, 13)
        Me.lblMin.TabIndex = 4
        Me.lblMin.Text = "min"
        '
        'lblSec
        '
        Me.lblSec.AutoSize = True
        Me.lblSec.Location = New System.Drawing.Point(160, 14)
        Me.lblSec.Name = "lblSec"
        Me.lblSec.Size = New System.Drawing.Size(24, 13)
        Me.lblSec.TabIndex = 4
        Me.lblSec.Text = "sec"
        '
        'lblTime
        '
        Me.lblTime.Font = New System.Drawing.Font("Batang", 22.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblTime.Location = New System.Drawing.Point(13, 39)
        Me.lblTime.Name = "lblTime"
        Me.lblTime.Size = New System.Drawing.Size(170, 41)
        Me.lblTime.TabIndex = 5
        Me.lblTime.Text = "00:00"
        Me.lblTime.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'timerTips
        '
        Me.timerTips.AutoPopDelay = 5000
        Me.timerTips.InitialDelay = 2500
        Me.timerTips.IsBalloon = True
        Me.timerTips.ReshowDelay = 100
        '
        'Timer_Main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(284, 92)
        Me.Controls.Add(Me.lblTime)
        Me.Controls.Add(Me.lblSec)
        Me.Controls.Add(Me.lblMin)
        Me.Controls.Add(Me.numSec)
        Me.Controls.Add(Me.numMin)
        Me.Controls.Add(Me.btnStop)
        Me.Controls.Add(Me.btnStart)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Timer_Main"
        Me.Opacity = 0.75R
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Timer App"
        Me.TopMost = True
        CType(Me.numMin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numSec, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents btnStart As System.Windows.Forms.Button
    Friend WithEvents btnStop As System.Windows.Forms.Button
    Friend WithEvents numMin As System.Windows.Forms.NumericUpDown
    Friend WithEvents numSec As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblMin As System.Windows.Forms.Label
    Friend WithEvents lblSec As System.Windows.Forms.Label
    Friend WithEvents lblTime As System.Windows.Forms.Label
    Friend WithEvents timerTips As System.Windows.Forms.ToolTip
End Class
