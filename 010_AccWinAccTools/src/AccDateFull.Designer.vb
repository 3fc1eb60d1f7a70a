Partial Class AccDateFull
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
                If frmCalendar IsNot Nothing AndAlso Not frmCalendar.IsDisposed Then
                    frmCalendar.Close()
                    frmCalendar.Dispose()
                End If
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    WithEvents txtPerDate As AccDate
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem6 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem9 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem11 As System.Windows.Forms.MenuItem

    Friend WithEvents pnlMain As System.Windows.Forms.Panel
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents miLastDoc As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miToday As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents miNextDay As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miPrevDay As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents miNextMonth As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miPrevMonth As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents miNextYear As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miPrevYear As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnShowCalendar As System.Windows.Forms.Button
    Friend WithEvents miShowCalendar As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents pnlPer As System.Windows.Forms.Panel
    Friend WithEvents dtpDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents hsScroll As Telerik.WinControls.UI.RadHScrollBar
    ' Required by the Control Designer
    Private components As System.ComponentModel.IContainer

    ' NOTE: The following procedure is required by the Control Designer
    ' It can be modified using the Control Designer.  
    ' Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DateValue1 As DorraTia.PersianDate = New DorraTia.PersianDate()
        Me.pnlMain = New System.Windows.Forms.Panel()
        Me.dtpDate = New System.Windows.Forms.DateTimePicker()
        Me.pnlPer = New System.Windows.Forms.Panel()
        Me.txtPerDate = New AccWin.AccTools.AccDate(Me.components)
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.miShowCalendar = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.miLastDoc = New System.Windows.Forms.ToolStripMenuItem()
        Me.miToday = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.miNextDay = New System.Windows.Forms.ToolStripMenuItem()
        Me.miPrevDay = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.miNextMonth = New System.Windows.Forms.ToolStripMenuItem()
        Me.miPrevMonth = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.miNextYear = New System.Windows.Forms.ToolStripMenuItem()
        Me.miPrevYear = New System.Windows.Forms.ToolStripMenuItem()
        Me.hsScroll = New Telerik.WinControls.UI.RadHScrollBar()
        Me.btnShowCalendar = New System.Windows.Forms.Button()
        Me.pnlMain.SuspendLayout()
        Me.pnlPer.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        CType(Me.hsScroll, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlMain
        '
        Me.pnlMain.BackColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.pnlMain.Controls.Add(Me.dtpDate)
        Me.pnlMain.Controls.Add(Me.pnlPer)
        Me.pnlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlMain.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.pnlMain.Location = New System.Drawing.Point(0, 0)
        Me.pnlMain.Name = "pnlMain"
        Me.pnlMain.Size = New System.Drawing.Size(159, 48)
        Me.pnlMain.TabIndex = 13
        '
        'dtpDate
        '
        Me.dtpDate.Checked = False
        Me.dtpDate.Dock = System.Windows.Forms.DockStyle.Top
        Me.dtpDate.DropDownAlign = System.Windows.Forms.LeftRightAlignment.Right
        Me.dtpDate.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.dtpDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpDate.Location = New System.Drawing.Point(0, 31)
        Me.dtpDate.Name = "dtpDate"
        Me.dtpDate.Size = New System.Drawing.Size(159, 25)
        Me.dtpDate.TabIndex = 4
        '
        'pnlPer
        '
        Me.pnlPer.AutoSize = True
        Me.pnlPer.Controls.Add(Me.txtPerDate)
        Me.pnlPer.Controls.Add(Me.hsScroll)
        Me.pnlPer.Controls.Add(Me.btnShowCalendar)
        Me.pnlPer.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlPer.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.pnlPer.Location = New System.Drawing.Point(0, 0)
        Me.pnlPer.Name = "pnlPer"
        Me.pnlPer.Padding = New System.Windows.Forms.Padding(0, 1, 0, 0)
        Me.pnlPer.Size = New System.Drawing.Size(159, 31)
        Me.pnlPer.TabIndex = 3
        Me.pnlPer.Visible = False
        '
        'txtPerDate
        '
        Me.txtPerDate.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtPerDate.ContextMenuStrip = Me.ContextMenuStrip1
        DateValue1.GeorgianStr = "2025/02/11"
        DateValue1.GeorgianValue = New Date(2025, 2, 11, 21, 50, 21, 92)
        DateValue1.Ticks = CType(638749074210925241, Long)
        Me.txtPerDate.DateValue = DateValue1
        Me.txtPerDate.Font = New System.Drawing.Font("B Nazanin", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.txtPerDate.GeorgianStr = "2025/02/11"
        Me.txtPerDate.GeorgianValue = New Date(2025, 2, 11, 21, 50, 21, 92)
        Me.txtPerDate.HidePromptOnLeave = True
        Me.txtPerDate.Location = New System.Drawing.Point(44, 1)
        Me.txtPerDate.Margin = New System.Windows.Forms.Padding(0)
        Me.txtPerDate.Mask = "00/00/00"
        Me.txtPerDate.Name = "txtPerDate"
        Me.txtPerDate.Shamsi = False
        Me.txtPerDate.Size = New System.Drawing.Size(93, 30)
        Me.txtPerDate.TabIndex = 0
        Me.txtPerDate.Text = "221120"
        Me.txtPerDate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.miShowCalendar, Me.ToolStripSeparator4, Me.miLastDoc, Me.miToday, Me.ToolStripSeparator1, Me.miNextDay, Me.miPrevDay, Me.ToolStripSeparator2, Me.miNextMonth, Me.miPrevMonth, Me.ToolStripSeparator3, Me.miNextYear, Me.miPrevYear})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(180, 226)
        '
        'miShowCalendar
        '
        Me.miShowCalendar.Name = "miShowCalendar"
        Me.miShowCalendar.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D0), System.Windows.Forms.Keys)
        Me.miShowCalendar.Size = New System.Drawing.Size(179, 22)
        Me.miShowCalendar.Text = "تقويم"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(176, 6)
        '
        'miLastDoc
        '
        Me.miLastDoc.Name = "miLastDoc"
        Me.miLastDoc.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D1), System.Windows.Forms.Keys)
        Me.miLastDoc.Size = New System.Drawing.Size(179, 22)
        Me.miLastDoc.Text = "آخرين سند"
        Me.miLastDoc.Visible = False
        '
        'miToday
        '
        Me.miToday.Name = "miToday"
        Me.miToday.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D2), System.Windows.Forms.Keys)
        Me.miToday.Size = New System.Drawing.Size(179, 22)
        Me.miToday.Text = "امروز"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(176, 6)
        '
        'miNextDay
        '
        Me.miNextDay.Name = "miNextDay"
        Me.miNextDay.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F1), System.Windows.Forms.Keys)
        Me.miNextDay.Size = New System.Drawing.Size(179, 22)
        Me.miNextDay.Text = "روز بعد(*)"
        '
        'miPrevDay
        '
        Me.miPrevDay.Name = "miPrevDay"
        Me.miPrevDay.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F2), System.Windows.Forms.Keys)
        Me.miPrevDay.Size = New System.Drawing.Size(179, 22)
        Me.miPrevDay.Text = "روز قبل(/)"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(176, 6)
        '
        'miNextMonth
        '
        Me.miNextMonth.Name = "miNextMonth"
        Me.miNextMonth.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F3), System.Windows.Forms.Keys)
        Me.miNextMonth.Size = New System.Drawing.Size(179, 22)
        Me.miNextMonth.Text = "ماه بعد"
        '
        'miPrevMonth
        '
        Me.miPrevMonth.Name = "miPrevMonth"
        Me.miPrevMonth.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F4), System.Windows.Forms.Keys)
        Me.miPrevMonth.Size = New System.Drawing.Size(179, 22)
        Me.miPrevMonth.Text = "ماه قبل"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(176, 6)
        '
        'miNextYear
        '
        Me.miNextYear.Name = "miNextYear"
        Me.miNextYear.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F5), System.Windows.Forms.Keys)
        Me.miNextYear.Size = New System.Drawing.Size(179, 22)
        Me.miNextYear.Text = "سال بعد"
        '
        'miPrevYear
        '
        Me.miPrevYear.Name = "miPrevYear"
        Me.miPrevYear.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F6), System.Windows.Forms.Keys)
        Me.miPrevYear.Size = New System.Drawing.Size(179, 22)
        Me.miPrevYear.Text = "سال قبل"
        '
        'hsScroll
        '
        Me.hsScroll.AllowShowFocusCues = True
        Me.hsScroll.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.hsScroll.Dock = System.Windows.Forms.DockStyle.Fill
        Me.hsScroll.Font = New System.Drawing.Font("B Nazanin", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.hsScroll.LargeChange = 1
        Me.hsScroll.Location = New System.Drawing.Point(23, 1)
        Me.hsScroll.Maximum = 100000
        Me.hsScroll.Minimum = -100000
        Me.hsScroll.Name = "hsScroll"
        Me.hsScroll.ShowItemToolTips = False
        Me.hsScroll.Size = New System.Drawing.Size(136, 30)
        Me.hsScroll.TabIndex = 1
        Me.hsScroll.UseCompatibleTextRendering = False
        Me.hsScroll.Value = 1
        '
        'btnShowCalendar
        '
        Me.btnShowCalendar.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnShowCalendar.Image = My.Resources.Resources.Calendar_schedule
        Me.btnShowCalendar.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnShowCalendar.Location = New System.Drawing.Point(0, 1)
        Me.btnShowCalendar.Margin = New System.Windows.Forms.Padding(0)
        Me.btnShowCalendar.Name = "btnShowCalendar"
        Me.btnShowCalendar.Size = New System.Drawing.Size(23, 30)
        Me.btnShowCalendar.TabIndex = 2
        Me.btnShowCalendar.UseVisualStyleBackColor = True
        '
        'AccDateFull
        '
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ContextMenuStrip = Me.ContextMenuStrip1
        Me.Controls.Add(Me.pnlMain)
        Me.Name = "AccDateFull"
        Me.Size = New System.Drawing.Size(159, 48)
        Me.pnlMain.ResumeLayout(False)
        Me.pnlMain.PerformLayout()
        Me.pnlPer.ResumeLayout(False)
        Me.pnlPer.PerformLayout()
        Me.ContextMenuStrip1.ResumeLayout(False)
        CType(Me.hsScroll, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
