<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AccDateFull
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
                If Not (frmCalendar Is Nothing) AndAlso Not frmCalendar.IsDisposed Then
                    frmCalendar.Close()
                    frmCalendar.Dispose()
                End If
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Public WithEvents txtDate As DorraTia.AccDate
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
    Friend WithEvents hsScroll As System.Windows.Forms.HScrollBar

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim PersianDate1 As DorraTia.PersianDate = New DorraTia.PersianDate()
        Me.pnlMain = New System.Windows.Forms.Panel()
        Me.txtDate = New DorraTia.AccDate(Me.components)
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
        Me.hsScroll = New System.Windows.Forms.HScrollBar()
        Me.btnShowCalendar = New System.Windows.Forms.Button()
        Me.pnlMain.SuspendLayout
        Me.ContextMenuStrip1.SuspendLayout
        Me.SuspendLayout
        '
        'pnlMain
        '
        Me.pnlMain.Controls.Add(Me.txtDate)
        Me.pnlMain.Controls.Add(Me.hsScroll)
        Me.pnlMain.Controls.Add(Me.btnShowCalendar)
        Me.pnlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlMain.Location = New System.Drawing.Point(0, 0)
        Me.pnlMain.Name = "pnlMain"
        Me.pnlMain.Size = New System.Drawing.Size(145, 20)
        Me.pnlMain.TabIndex = 13
        '
        'txtDate
        '
        Me.txtDate.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left)  _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.txtDate.ContextMenuStrip = Me.ContextMenuStrip1
        PersianDate1.GeorgianValue = New Date(2007, 1, 25, 10, 19, 21, 421)
        Me.txtDate.DateValue = PersianDate1
        Me.txtDate.Location = New System.Drawing.Point(39, 0)
        Me.txtDate.Margin = New System.Windows.Forms.Padding(0)
        Me.txtDate.Mask = "00/00/00"
        Me.txtDate.Name = "txtDate"
        Me.txtDate.Size = New System.Drawing.Size(90, 20)
        Me.txtDate.TabIndex = 0
        Me.txtDate.Text = "851105"
        Me.txtDate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.miShowCalendar, Me.ToolStripSeparator4, Me.miLastDoc, Me.miToday, Me.ToolStripSeparator1, Me.miNextDay, Me.miPrevDay, Me.ToolStripSeparator2, Me.miNextMonth, Me.miPrevMonth, Me.ToolStripSeparator3, Me.miNextYear, Me.miPrevYear})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(170, 226)
        '
        'miShowCalendar
        '
        Me.miShowCalendar.Name = "miShowCalendar"
        Me.miShowCalendar.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D0),System.Windows.Forms.Keys)
        Me.miShowCalendar.Size = New System.Drawing.Size(169, 22)
        Me.miShowCalendar.Text = "تقويم"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(166, 6)
        '
        'miLastDoc
        '
        Me.miLastDoc.Name = "miLastDoc"
        Me.miLastDoc.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D1),System.Windows.Forms.Keys)
        Me.miLastDoc.Size = New System.Drawing.Size(169, 22)
        Me.miLastDoc.Text = "آخرين سند"
        Me.miLastDoc.Visible = false
        '
        'miToday
        '
        Me.miToday.Name = "miToday"
        Me.miToday.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D2),System.Windows.Forms.Keys)
        Me.miToday.Size = New System.Drawing.Size(169, 22)
        Me.miToday.Text = "امروز"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(166, 6)
        '
        'miNextDay
        '
        Me.miNextDay.Name = "miNextDay"
        Me.miNextDay.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F1),System.Windows.Forms.Keys)
        Me.miNextDay.Size = New System.Drawing.Size(169, 22)
        Me.miNextDay.Text = "روز بعد(*)"
        '
        'miPrevDay
        '
        Me.miPrevDay.Name = "miPrevDay"
        Me.miPrevDay.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F2),System.Windows.Forms.Keys)
        Me.miPrevDay.Size = New System.Drawing.Size(169, 22)
        Me.miPrevDay.Text = "روز قبل(/)"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(166, 6)
        '
        'miNextMonth
        '
        Me.miNextMonth.Name = "miNextMonth"
        Me.miNextMonth.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F3),System.Windows.Forms.Keys)
        Me.miNextMonth.Size = New System.Drawing.Size(169, 22)
        Me.miNextMonth.Text = "ماه بعد"
        '
        'miPrevMonth
        '
        Me.miPrevMonth.Name = "miPrevMonth"
        Me.miPrevMonth.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F4),System.Windows.Forms.Keys)
        Me.miPrevMonth.Size = New System.Drawing.Size(169, 22)
        Me.miPrevMonth.Text = "ماه قبل"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(166, 6)
        '
        'miNextYear
        '
        Me.miNextYear.Name = "miNextYear"
        Me.miNextYear.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F5),System.Windows.Forms.Keys)
        Me.miNextYear.Size = New System.Drawing.Size(169, 22)
        Me.miNextYear.Text = "سال بعد"
        '
        'miPrevYear
        '
        Me.miPrevYear.Name = "miPrevYear"
        Me.miPrevYear.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F6),System.Windows.Forms.Keys)
        Me.miPrevYear.Size = New System.Drawing.Size(169, 22)
        Me.miPrevYear.Text = "سال قبل"
        '
        'hsScroll
        '
        Me.hsScroll.Dock = System.Windows.Forms.DockStyle.Fill
        Me.hsScroll.LargeChange = 1
        Me.hsScroll.Location = New System.Drawing.Point(23, 0)
        Me.hsScroll.Name = "hsScroll"
        Me.hsScroll.Size = New System.Drawing.Size(122, 20)
        Me.hsScroll.TabIndex = 1
        Me.hsScroll.Value = 1
        '
        'btnShowCalendar
        '
        Me.btnShowCalendar.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnShowCalendar.Image = My.Resources.Resources.Calendar_schedule
        Me.btnShowCalendar.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnShowCalendar.Location = New System.Drawing.Point(0, 0)
        Me.btnShowCalendar.Margin = New System.Windows.Forms.Padding(0)
        Me.btnShowCalendar.Name = "btnShowCalendar"
        Me.btnShowCalendar.Size = New System.Drawing.Size(23, 20)
        Me.btnShowCalendar.TabIndex = 2
        Me.btnShowCalendar.UseVisualStyleBackColor = true
        '
        'AccDateFull
        '
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ContextMenuStrip = Me.ContextMenuStrip1
        Me.Controls.Add(Me.pnlMain)
        Me.Name = "AccDateFull"
        Me.Size = New System.Drawing.Size(145, 20)
        Me.pnlMain.ResumeLayout(false)
        Me.pnlMain.PerformLayout
        Me.ContextMenuStrip1.ResumeLayout(false)
        Me.ResumeLayout(false)

End Sub

End Class
