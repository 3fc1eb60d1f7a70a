Partial Class TimeMessage
    Inherits BaseFormKryp

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart10()
        CType(Me.BasePalette.TabStyles.TabStandardProfile.StateTracking.Border, Global.ComponentFactory.Krypton.Toolkit.PaletteBorder).ImageStyle = Global.ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit
        Me.BasePalette.TabStyles.TabStandardProfile.StateTracking.Content.Image.Effect = Global.ComponentFactory.Krypton.Toolkit.PaletteImageEffect.Inherit
        Me.BasePalette.TabStyles.TabStandardProfile.StateTracking.Content.LongText.ImageStyle = Global.ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit
        Me.BasePalette.TabStyles.TabStandardProfile.StateTracking.Content.LongText.Trim = Global.ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit
        Me.BasePalette.TabStyles.TabStandardProfile.StateTracking.Content.ShortText.ImageStyle = Global.ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit
        Me.BasePalette.TabStyles.TabStandardProfile.StateTracking.Content.ShortText.Trim = Global.ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit
        Me.lblMsg.BackColor = System.Drawing.Color.Honeydew
        Me.lblMsg.ButtonSpecs.AddRange(New Global.ComponentFactory.Krypton.Toolkit.ButtonSpecAny() {Me.btnCloseForce})
        Me.lblMsg.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMsg.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblMsg.Font = New System.Drawing.Font("B Titr", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblMsg.ForeColor = System.Drawing.Color.Navy
        Me.lblMsg.InputControlStyle = Global.ComponentFactory.Krypton.Toolkit.InputControlStyle.Standalone
        Me.lblMsg.Location = New System.Drawing.Point(3, 4)
        Me.lblMsg.Margin = New System.Windows.Forms.Padding(0)
        Me.lblMsg.Name = "lblMsg"
        Me.lblMsg.PaletteMode = Global.ComponentFactory.Krypton.Toolkit.PaletteMode.[Global]
        Me.lblMsg.ReadOnly = True
        Me.lblMsg.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Both
        Me.lblMsg.ShortcutsEnabled = False
        Me.lblMsg.Size = New System.Drawing.Size(331, 112)
        Me.lblMsg.StateActive.Border.DrawBorders = Global.ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Inherit
        Me.lblMsg.StateActive.Border.ImageStyle = Global.ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit
        Me.lblMsg.StateCommon.Back.Color1 = System.Drawing.SystemColors.Info
        Me.lblMsg.StateCommon.Border.DrawBorders = CType((((Global.ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or Global.ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
                    Or Global.ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
                    Or Global.ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right), Global.ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.lblMsg.StateCommon.Border.ImageStyle = Global.ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit
        Me.lblMsg.StateCommon.Border.Rounding = 0
        Me.lblMsg.StateCommon.Border.Width = 0
        Me.lblMsg.StateDisabled.Border.DrawBorders = Global.ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Inherit
        Me.lblMsg.StateDisabled.Border.ImageStyle = Global.ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit
        Me.lblMsg.StateNormal.Border.DrawBorders = Global.ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Inherit
        Me.lblMsg.StateNormal.Border.ImageStyle = Global.ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit
        Me.lblMsg.TabIndex = 4
        Me.btnCloseForce.Edge = Global.ComponentFactory.Krypton.Toolkit.PaletteRelativeEdgeAlign.Far
        Me.btnCloseForce.ExtraText = ""
        Me.btnCloseForce.Image = Global.AccWin.AccTools.My.Resources.Resources.IC_Cancel
        Me.btnCloseForce.Orientation = Global.ComponentFactory.Krypton.Toolkit.PaletteButtonOrientation.Inherit
        Me.btnCloseForce.Style = Global.ComponentFactory.Krypton.Toolkit.PaletteButtonStyle.Inherit
        Me.btnCloseForce.Text = ""
        Me.btnCloseForce.ToolTipBody = "بستن سریع"
        Me.btnCloseForce.ToolTipImage = Nothing
        Me.btnCloseForce.ToolTipStyle = Global.ComponentFactory.Krypton.Toolkit.LabelStyle.ToolTip
        Me.btnCloseForce.Type = Global.ComponentFactory.Krypton.Toolkit.PaletteButtonSpecStyle.Generic
        Me.btnCloseForce.UniqueName = "08784606EE3A43E908784606EE3A43E9"
        Me.Timer1.Interval = 10000
        Me.ButtonSpecAny1.ExtraText = ""
        Me.ButtonSpecAny1.Image = Global.AccWin.AccTools.My.Resources.Resources.IC_Cancel
        Me.ButtonSpecAny1.Orientation = Global.ComponentFactory.Krypton.Toolkit.PaletteButtonOrientation.Inherit
        Me.ButtonSpecAny1.Style = Global.ComponentFactory.Krypton.Toolkit.PaletteButtonStyle.Inherit
        Me.ButtonSpecAny1.Text = ""
        Me.ButtonSpecAny1.ToolTipImage = Nothing
        Me.ButtonSpecAny1.ToolTipStyle = Global.ComponentFactory.Krypton.Toolkit.LabelStyle.ToolTip
        Me.ButtonSpecAny1.Type = Global.ComponentFactory.Krypton.Toolkit.PaletteButtonSpecStyle.Generic
        Me.ButtonSpecAny1.UniqueName = "E082DBE681004E86E082DBE681004E86"
        Me.AutoScaleDimensions = New System.Drawing.SizeF(11.0!, 26.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Info
        Me.ButtonSpecs.AddRange(New Global.ComponentFactory.Krypton.Toolkit.ButtonSpecAny() {Me.ButtonSpecAny1})
        Me.ClientSize = New System.Drawing.Size(337, 120)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblMsg)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "TimeMessage"
        Me.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.StateActive.Back.ImageStyle = Global.ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit
        Me.StateActive.Border.DrawBorders = Global.ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Inherit
        Me.StateActive.Border.ImageStyle = Global.ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit
        Me.StateActive.Header.Back.ImageStyle = Global.ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit
        Me.StateActive.Header.Border.DrawBorders = Global.ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Inherit
        Me.StateActive.Header.Border.ImageStyle = Global.ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit
        Me.StateActive.Header.Content.Image.Effect = Global.ComponentFactory.Krypton.Toolkit.PaletteImageEffect.Inherit
        Me.StateActive.Header.Content.LongText.ImageStyle = Global.ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit
        Me.StateActive.Header.Content.LongText.Trim = Global.ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit
        Me.StateActive.Header.Content.ShortText.ImageStyle = Global.ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit
        Me.StateActive.Header.Content.ShortText.Trim = Global.ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit
        Me.StateCommon.Back.ImageStyle = Global.ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit
        Me.StateCommon.Border.Color1 = System.Drawing.SystemColors.Info
        Me.StateCommon.Border.Color2 = System.Drawing.SystemColors.Info
        Me.StateCommon.Border.DrawBorders = CType((((Global.ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or Global.ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
                    Or Global.ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
                    Or Global.ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right), Global.ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.StateCommon.Border.ImageStyle = Global.ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit
        Me.StateCommon.Header.Back.ImageStyle = Global.ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit
        Me.StateCommon.Header.Border.DrawBorders = Global.ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.None
        Me.StateCommon.Header.Border.ImageStyle = Global.ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit
        Me.StateCommon.Header.Content.Image.Effect = Global.ComponentFactory.Krypton.Toolkit.PaletteImageEffect.Inherit
        Me.StateCommon.Header.Content.LongText.Font = New System.Drawing.Font("B Titr", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.StateCommon.Header.Content.LongText.ImageStyle = Global.ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit
        Me.StateCommon.Header.Content.LongText.Trim = Global.ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit
        Me.StateCommon.Header.Content.ShortText.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.StateCommon.Header.Content.ShortText.ImageStyle = Global.ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit
        Me.StateCommon.Header.Content.ShortText.Trim = Global.ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit
        Me.StateInactive.Back.ImageStyle = Global.ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit
        Me.StateInactive.Border.DrawBorders = Global.ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Inherit
        Me.StateInactive.Border.ImageStyle = Global.ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit
        Me.StateInactive.Header.Back.ImageStyle = Global.ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit
        Me.StateInactive.Header.Border.DrawBorders = Global.ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Inherit
        Me.StateInactive.Header.Border.ImageStyle = Global.ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit
        Me.StateInactive.Header.Content.Image.Effect = Global.ComponentFactory.Krypton.Toolkit.PaletteImageEffect.Inherit
        Me.StateInactive.Header.Content.LongText.ImageStyle = Global.ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit
        Me.StateInactive.Header.Content.LongText.Trim = Global.ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit
        Me.StateInactive.Header.Content.ShortText.ImageStyle = Global.ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Inherit
        Me.StateInactive.Header.Content.ShortText.Trim = Global.ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Inherit
        Me.Text = ""
        Me.ResumeLayout(False)
    End Sub

End Class
