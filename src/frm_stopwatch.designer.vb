<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_stopwatch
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_stopwatch))
        Me.lbl_elapsed = New System.Windows.Forms.Label()
        Me.btn_start = New System.Windows.Forms.Button()
        Me.btn_stop = New System.Windows.Forms.Button()
        Me.btn_reset = New System.Windows.Forms.Button()
        Me.tmr = New System.Windows.Forms.Timer(Me.components)
        Me.lbl_abs = New System.Windows.Forms.Label()
        Me.lbl_elapsedtxt = New System.Windows.Forms.Label()
        Me.lbl_abstxt = New System.Windows.Forms.Label()
        Me.lst_log = New System.Windows.Forms.ListBox()
        Me.SuspendLayout()
        '
        'lbl_elapsed
        '
        Me.lbl_elapsed.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.lbl_elapsed.AutoSize = True
        Me.lbl_elapsed.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_elapsed.Location = New System.Drawing.Point(130, 18)
        Me.lbl_elapsed.Name = "lbl_elapsed"
        Me.lbl_elapsed.Size = New System.Drawing.Size(116, 24)
        Me.lbl_elapsed.TabIndex = 0
        Me.lbl_elapsed.Text = "00:00:00:00"
        '
        'btn_start
        '
        Me.btn_start.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btn_start.BackColor = System.Drawing.Color.Lime
        Me.btn_start.Location = New System.Drawing.Point(10, 215)
        Me.btn_start.Name = "btn_start"
        Me.btn_start.Size = New System.Drawing.Size(75, 23)
        Me.btn_start.TabIndex = 1
        Me.btn_start.Text = "Start"
        Me.btn_start.UseVisualStyleBackColor = False
        '
        'btn_stop
        '
        Me.btn_stop.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btn_stop.BackColor = System.Drawing.Color.Red
        Me.btn_stop.Location = New System.Drawing.Point(105, 215)
        Me.btn_stop.Name = "btn_stop"
        Me.btn_stop.Size = New System.Drawing.Size(75, 23)
        Me.btn_stop.TabIndex = 2
        Me.btn_stop.Text = "Stop"
        Me.btn_stop.UseVisualStyleBackColor = False
        '
        'btn_reset
        '
        Me.btn_reset.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_reset.BackColor = System.Drawing.Color.DodgerBlue
        Me.btn_reset.Location = New System.Drawing.Point(200, 215)
        Me.btn_reset.Name = "btn_reset"
        Me.btn_reset.Size = New System.Drawing.Size(75, 23)
        Me.btn_reset.TabIndex = 3
        Me.btn_reset.Text = "Reset"
        Me.btn_reset.UseVisualStyleBackColor = False
        '
        'tmr
        '
        Me.tmr.Interval = 10
        '
        'lbl_abs
        '
        Me.lbl_abs.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.lbl_abs.AutoSize = True
        Me.lbl_abs.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_abs.Location = New System.Drawing.Point(130, 50)
        Me.lbl_abs.Name = "lbl_abs"
        Me.lbl_abs.Size = New System.Drawing.Size(116, 24)
        Me.lbl_abs.TabIndex = 4
        Me.lbl_abs.Text = "00:00:00:00"
        '
        'lbl_elapsedtxt
        '
        Me.lbl_elapsedtxt.AutoSize = True
        Me.lbl_elapsedtxt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_elapsedtxt.Location = New System.Drawing.Point(38, 23)
        Me.lbl_elapsedtxt.Name = "lbl_elapsedtxt"
        Me.lbl_elapsedtxt.Size = New System.Drawing.Size(41, 15)
        Me.lbl_elapsedtxt.TabIndex = 5
        Me.lbl_elapsedtxt.Text = "Delta"
        '
        'lbl_abstxt
        '
        Me.lbl_abstxt.AutoSize = True
        Me.lbl_abstxt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_abstxt.Location = New System.Drawing.Point(38, 55)
        Me.lbl_abstxt.Name = "lbl_abstxt"
        Me.lbl_abstxt.Size = New System.Drawing.Size(62, 15)
        Me.lbl_abstxt.TabIndex = 6
        Me.lbl_abstxt.Text = "Absolute"
        '
        'lst_log
        '
        Me.lst_log.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lst_log.FormattingEnabled = True
        Me.lst_log.Location = New System.Drawing.Point(11, 92)
        Me.lst_log.Name = "lst_log"
        Me.lst_log.Size = New System.Drawing.Size(262, 108)
        Me.lst_log.TabIndex = 7
        '
        'frm_stopwatch
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(284, 256)
        Me.Controls.Add(Me.lst_log)
        Me.Controls.Add(Me.lbl_abstxt)
        Me.Controls.Add(Me.lbl_elapsedtxt)
        Me.Controls.Add(Me.lbl_abs)
        Me.Controls.Add(Me.btn_reset)
        Me.Controls.Add(Me.btn_stop)
        Me.Controls.Add(Me.btn_start)
        Me.Controls.Add(Me.lbl_elapsed)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frm_stopwatch"
        Me.Text = "StopWatch"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lbl_elapsed As System.Windows.Forms.Label
    Friend WithEvents btn_start As System.Windows.Forms.Button
    Friend WithEvents btn_stop As System.Windows.Forms.Button
    Friend WithEvents btn_reset As System.Windows.Forms.Button
    Friend WithEvents tmr As System.Windows.Forms.Timer
    Friend WithEvents lbl_abs As System.Windows.Forms.Label
    Friend WithEvents lbl_elapsedtxt As System.Windows.Forms.Label
    Friend WithEvents lbl_abstxt As System.Windows.Forms.Label
    Friend WithEvents lst_log As System.Windows.Forms.ListBox

End Class
