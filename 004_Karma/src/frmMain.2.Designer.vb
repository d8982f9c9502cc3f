Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance97 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance100 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim NG_Band031 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Band 0", -1)
        Dim UltraGridColumn76 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Place")
        Dim Appearance140 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance150 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn24 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Singer")
        Dim UltraGridColumn26 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Qty")
        Dim Appearance151 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance152 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn208 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Sang")
        Dim Appearance153 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance154 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn173 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Status")
        Dim Appearance155 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn201 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("UpNext", 0)
        Dim Appearance156 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance157 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance158 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ScrollBarLook36 As Infragistics.Win.UltraWinScrollBar.ScrollBarLook = New Infragistics.Win.UltraWinScrollBar.ScrollBarLook
        Dim Appearance159 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance160 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance161 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance112 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim NG_Band045 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Band 0", -1)
        Dim UltraGridColumn0 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Place")
        Dim Appearance132 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance133 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Singer")
        Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Title")
        Dim UltraGridColumn64 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Artist")
        Dim UltraGridColumn77 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("AP")
        Dim Appearance147 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn79 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Pitch")
        Dim Appearance163 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance164 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn139 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Time", 0)
        Dim UltraGridColumn175 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TimeMS", 1)
        Dim UltraGridColumn188 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Tempo", 2)
        Dim UltraGridColumn189 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("StartPoint", 3)
        Dim UltraGridColumn190 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("EndPoint", 4)
        Dim UltraGridColumn191 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Path", 5)
        Dim UltraGridColumn192 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("DiscID", 6)
        Dim Appearance165 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance166 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance167 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance168 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance169 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ScrollBarLook42 As Infragistics.Win.UltraWinScrollBar.ScrollBarLook = New Infragistics.Win.UltraWinScrollBar.ScrollBarLook
        Dim Appearance170 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance171 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance172 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance107 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance113 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance96 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance77 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Appearance28.BackColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Appearance28.BackColor2 = System.Drawing.Color.Black
        Appearance28.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance28.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Me.cbCategories.ButtonAppearance = Appearance28
        Me.cbCategories.CheckedListSettings.CheckStateMember = ""
        Appearance20.BackColor = System.Drawing.Color.DimGray
        Appearance20.BackColor2 = System.Drawing.Color.Black
        Appearance20.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance20.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.cbCategories.DisplayLayout.Appearance = Appearance20
        Me.cbCategories.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        Me.cbCategories.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance36.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance36.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance36.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance36.BorderColor = System.Drawing.SystemColors.Window
        Me.cbCategories.DisplayLayout.GroupByBox.Appearance = Appearance36
        Appearance37.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cbCategories.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance37
        Me.cbCategories.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance39.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance39.BackColor2 = System.Drawing.SystemColors.Control
        Appearance39.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance39.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cbCategories.DisplayLayout.GroupByBox.PromptAppearance = Appearance39
        Me.cbCategories.DisplayLayout.MaxColScrollRegions = 1
        Me.cbCategories.DisplayLayout.MaxRowScrollRegions = 1
        Appearance40.BackColor = System.Drawing.SystemColors.Window
        Appearance40.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbCategories.DisplayLayout.Override.ActiveCellAppearance = Appearance40
        Appearance41.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.cbCategories.DisplayLayout.Override.ActiveRowAppearance = Appearance41
        Me.cbCategories.DisplayLayout.Override.AllowColSizing = Infragistics.Win.UltraWinGrid.AllowColSizing.None
        Me.cbCategories.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cbCategories.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance42.BackColor = System.Drawing.SystemColors.Window
        Me.cbCategories.DisplayLayout.Override.CardAreaAppearance = Appearance42
        Me.cbCategories.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.CellSelect
        Me.cbCategories.DisplayLayout.Override.CellPadding = 0
        Appearance43.BackColor = System.Drawing.SystemColors.Control
        Appearance43.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance43.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance43.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance43.BorderColor = System.Drawing.SystemColors.Window
        Me.cbCategories.DisplayLayout.Override.GroupByRowAppearance = Appearance43
        Me.cbCategories.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance48.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.cbCategories.DisplayLayout.Override.SelectedRowAppearance = Appearance48
        Appearance29.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cbCategories.DisplayLayout.Override.TemplateAddRowAppearance = Appearance29
        Me.cbCategories.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cbCategories.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cbCategories.Dock = System.Windows.Forms.DockStyle.Top
        Me.cbCategories.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.cbCategories.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbCategories.LimitToList = True
        Me.cbCategories.Location = New System.Drawing.Point(0, 17)
        Me.cbCategories.MaxDropDownItems = 20
        Me.cbCategories.Name = "cbCategories"
        Me.cbCategories.Size = New System.Drawing.Size(325, 19)
        Me.cbCategories.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.cbCategories, "Media Category")
        Me.cbCategories.UseAppStyling = False
        Me.cbCategories.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.cbCategories.Visible = False
        Appearance97.BackColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Appearance97.BackColor2 = System.Drawing.Color.Black
        Appearance97.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance97.FontData.Name = "Arial"
        Appearance97.FontData.SizeInPoints = 10.0!
        Appearance97.ForeColor = System.Drawing.Color.DarkGray
        Appearance97.TextHAlignAsString = "Center"
        Appearance97.TextVAlignAsString = "Middle"
        Me.ulMediaPanel.Appearance = Appearance97
        Me.ulMediaPanel.AutoSize = True
        Me.ulMediaPanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.ulMediaPanel.Location = New System.Drawing.Point(0, 0)
        Me.ulMediaPanel.Name = "ulMediaPanel"
        Me.ulMediaPanel.Size = New System.Drawing.Size(325, 17)
        Me.ulMediaPanel.TabIndex = 3
        Me.ulMediaPanel.Text = "Media"
        Me.ulMediaPanel.WrapText = False
        '
        'panelRotation
        '
        Me.panelRotation.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.panelRotation.Controls.Add(Me.ugRotation)
        Me.panelRotation.Controls.Add(Me.ulRotationMenu)
        Me.panelRotation.Controls.Add(Me.ulRotationPanel)
        Me.panelRotation.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panelRotation.Location = New System.Drawing.Point(0, 0)
        Me.panelRotation.Name = "panelRotation"
        Me.panelRotation.Size = New System.Drawing.Size(318, 395)
        Me.panelRotation.TabIndex = 9
        '
        'ugRotation
        '
        Me.ugRotation.AllowDrop = True
        Me.ugRotation.Cursor = System.Windows.Forms.Cursors.Default
        Appearance100.BackColor = System.Drawing.Color.Transparent
        Appearance100.BorderColor = System.Drawing.Color.Transparent
        Appearance100.ForeColor = System.Drawing.Color.Black
        Me.ugRotation.DisplayLayout.Appearance = Appearance100
        Me.ugRotation.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridColumn76.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.None
        Appearance140.TextHAlignAsString = "Right"
        UltraGridColumn76.CellAppearance = Appearance140
        Appearance150.TextHAlignAsString = "Right"
        UltraGridColumn76.Header.Appearance = Appearance150
        UltraGridColumn76.Header.VisiblePosition = 0
        UltraGridColumn76.MaxWidth = 50
        UltraGridColumn76.MinWidth = 35
        UltraGridColumn76.Width = 41
        UltraGridColumn24.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.None
        UltraGridColumn24.Header.VisiblePosition = 1
        UltraGridColumn24.MinWidth = 50
        UltraGridColumn24.Width = 81
        UltraGridColumn26.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.None
        Appearance151.TextHAlignAsString = "Center"
        UltraGridColumn26.CellAppearance = Appearance151
        Appearance152.TextHAlignAsString = "Center"
        UltraGridColumn26.Header.Appearance = Appearance152
        UltraGridColumn26.Header.VisiblePosition = 2
        UltraGridColumn26.MaxWidth = 50
        UltraGridColumn26.MinWidth = 35
        UltraGridColumn26.Width = 49
        UltraGridColumn208.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.None
        Appearance153.TextHAlignAsString = "Center"
        UltraGridColumn208.CellAppearance = Appearance153
        Appearance154.TextHAlignAsString = "Center"
        UltraGridColumn208.Header.Appearance = Appearance154
        UltraGridColumn208.Header.VisiblePosition = 3
        UltraGridColumn208.MaxWidth = 50
        UltraGridColumn208.MinWidth = 35
        UltraGridColumn208.Width = 49
        UltraGridColumn173.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.None
        Appearance155.TextHAlignAsString = "Left"
        UltraGridColumn173.CellAppearance = Appearance155
        UltraGridColumn173.Header.VisiblePosition = 4
        UltraGridColumn173.MinWidth = 70
        UltraGridColumn173.Width = 98
        UltraGridColumn201.DataType = GetType(Boolean)
        UltraGridColumn201.Header.VisiblePosition = 5
        UltraGridColumn201.Hidden = True
        UltraGridColumn201.Width = 81
        NG_Band031.Columns.AddRange(New Object() {UltraGridColumn76, UltraGridColumn24, UltraGridColumn26, UltraGridColumn208, UltraGridColumn173, UltraGridColumn201})
        NG_Band031.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.ugRotation.DisplayLayout.BandsSerializer.Add(NG_Band031)
        Me.ugRotation.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.ugRotation.DisplayLayout.MaxRowScrollRegions = 1
        Me.ugRotation.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.ugRotation.DisplayLayout.Override.AllowColMoving = Infragistics.Win.UltraWinGrid.AllowColMoving.WithinBand
        Me.ugRotation.DisplayLayout.Override.AllowColSizing = Infragistics.Win.UltraWinGrid.AllowColSizing.Free
        Me.ugRotation.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.ugRotation.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[False]
        Me.ugRotation.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        Me.ugRotation.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.ugRotation.DisplayLayout.Override.ColumnAutoSizeMode = Infragistics.Win.UltraWinGrid.ColumnAutoSizeMode.AllRowsInBand
        Me.ugRotation.DisplayLayout.Override.ColumnSizingArea = Infragistics.Win.UltraWinGrid.ColumnSizingArea.HeadersOnly
        Appearance156.BackColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Appearance156.BackColor2 = System.Drawing.Color.Black
        Appearance156.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance156.FontData.BoldAsString = "False"
        Appearance156.FontData.ItalicAsString = "False"
        Appearance156.FontData.Name = "Arial"
        Appearance156.FontData.SizeInPoints = 10.0!
        Appearance156.ForeColor = System.Drawing.Color.DimGray
        Appearance156.TextHAlignAsString = "Left"
        Appearance156.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.ugRotation.DisplayLayout.Override.HeaderAppearance = Appearance156
        Appearance157.BackColor = System.Drawing.Color.Black
        Appearance157.FontData.Name = "Arial"
        Appearance157.FontData.SizeInPoints = 10.0!
        Appearance157.ForeColor = System.Drawing.Color.CornflowerBlue
        Me.ugRotation.DisplayLayout.Override.RowAppearance = Appearance157
        Me.ugRotation.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.ugRotation.DisplayLayout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.AutoFixed
        Appearance158.BackColor = System.Drawing.Color.MediumBlue
        Appearance158.BackColor2 = System.Drawing.Color.MidnightBlue
        Appearance158.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance158.ForeColor = System.Drawing.Color.White
        Me.ugRotation.DisplayLayout.Override.SelectedRowAppearance = Appearance158
        Me.ugRotation.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.ugRotation.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.ugRotation.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.SingleAutoDrag
        Me.ugRotation.DisplayLayout.RowConnectorColor = System.Drawing.Color.Transparent
        Me.ugRotation.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.None
        Appearance159.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        ScrollBarLook36.Appearance = Appearance159
        Appearance160.BackColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Appearance160.BackColor2 = System.Drawing.Color.Black
        Appearance160.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        ScrollBarLook36.ButtonAppearance = Appearance160
        Appearance161.BackColor = System.Drawing.Color.FromArgb(CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer))
        ScrollBarLook36.TrackAppearance = Appearance161
        Me.ugRotation.DisplayLayout.ScrollBarLook = ScrollBarLook36
        Me.ugRotation.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.ugRotation.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.ugRotation.DisplayLayout.TabNavigation = Infragistics.Win.UltraWinGrid.TabNavigation.NextControl
        Me.ugRotation.DisplayLayout.ViewStyle = Infragistics.Win.UltraWinGrid.ViewStyle.SingleBand
        Me.ugRotation.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ugRotation.Location = New System.Drawing.Point(0, 17)
        Me.ugRotation.Margin = New System.Windows.Forms.Padding(1)
        Me.ugRotation.Name = "ugRotation"
        Me.ugRotation.Size = New System.Drawing.Size(318, 378)
        Me.ugRotation.TabIndex = 7
        Me.ugRotation.UseFlatMode = Infragistics.Win.DefaultableBoolean.[True]
        Me.ugRotation.Visible = False
        '
        'ulRotationMenu
        '
        Appearance6.BackColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Appearance6.BackColor2 = System.Drawing.Color.Black
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance6.FontData.Name = "Arial"
        Appearance6.FontData.SizeInPoints = 10.0!
        Appearance6.ForeColor = System.Drawing.Color.DarkGray
        Appearance6.TextHAlignAsString = "Center"
        Appearance6.TextVAlignAsString = "Middle"
        Me.ulRotationMenu.Appearance = Appearance6
        Me.ulRotationMenu.AutoSize = True
        Appearance26.BackColor = System.Drawing.Color.Blue
        Appearance26.BackColor2 = System.Drawing.Color.MidnightBlue
        Appearance26.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance26.ForeColor = System.Drawing.Color.White
        Me.ulRotationMenu.HotTrackAppearance = Appearance26
        Me.ulRotationMenu.Location = New System.Drawing.Point(3, 0)
        Me.ulRotationMenu.Name = "ulRotationMenu"
        Me.ulRotationMenu.Size = New System.Drawing.Size(13, 17)
        Me.ulRotationMenu.TabIndex = 8
        Me.ulRotationMenu.Text = "≡"
        Me.ToolTip1.SetToolTip(Me.ulRotationMenu, "Rotation Menu")
        Me.ulRotationMenu.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.ulRotationMenu.WrapText = False
        '
        'ulRotationPanel
        '
        Appearance44.BackColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Appearance44.BackColor2 = System.Drawing.Color.Black
        Appearance44.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance44.FontData.Name = "Arial"
        Appearance44.FontData.SizeInPoints = 10.0!
        Appearance44.ForeColor = System.Drawing.Color.DarkGray
        Appearance44.TextHAlignAsString = "Center"
        Appearance44.TextVAlignAsString = "Middle"
        Me.ulRotationPanel.Appearance = Appearance44
        Me.ulRotationPanel.AutoSize = True
        Me.ulRotationPanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.ulRotationPanel.Location = New System.Drawing.Point(0, 0)
        Me.ulRotationPanel.Name = "ulRotationPanel"
        Me.ulRotationPanel.Size = New System.Drawing.Size(318, 17)
        Me.ulRotationPanel.TabIndex = 3
        Me.ulRotationPanel.Text = "Rotation"
        Me.ulRotationPanel.WrapText = False
        '
        'panelMain2
        '
        Me.panelMain2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.panelMain2.Controls.Add(Me.splitVideo1Playlist)
        Me.panelMain2.Controls.Add(Me.ulNowPlayingPanel)
        Me.panelMain2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panelMain2.Location = New System.Drawing.Point(0, 0)
        Me.panelMain2.Name = "panelMain2"
        Me.panelMain2.Size = New System.Drawing.Size(335, 395)
        Me.panelMain2.TabIndex = 5
        '
        'splitVideo1Playlist
        '
        Me.splitVideo1Playlist.Dock = System.Windows.Forms.DockStyle.Fill
        Me.splitVideo1Playlist.Location = New System.Drawing.Point(0, 17)
        Me.splitVideo1Playlist.Name = "splitVideo1Playlist"
        Me.splitVideo1Playlist.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'splitVideo1Playlist.Panel1
        '
        Me.splitVideo1Playlist.Panel1.Controls.Add(Me.panelVideo)
        Me.splitVideo1Playlist.Panel1MinSize = 100
        '
        'splitVideo1Playlist.Panel2
        '
        Me.splitVideo1Playlist.Panel2.Controls.Add(Me.panelPlaylist)
        Me.splitVideo1Playlist.Panel2MinSize = 100
        Me.splitVideo1Playlist.Size = New System.Drawing.Size(335, 378)
        Me.splitVideo1Playlist.SplitterDistance = 158
        Me.splitVideo1Playlist.SplitterWidth = 3
        Me.splitVideo1Playlist.TabIndex = 0
        '
        'panelVideo
        '
        Me.panelVideo.BackColor = System.Drawing.Color.Black
        Me.panelVideo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.panelVideo.Controls.Add(Me.lblRemoteControl)
        Me.panelVideo.Controls.Add(Me.panelCDG)
        Me.panelVideo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panelVideo.Location = New System.Drawing.Point(0, 0)
        Me.panelVideo.Name = "panelVideo"
        Me.panelVideo.Size = New System.Drawing.Size(335, 158)
        Me.panelVideo.TabIndex = 3
        '
        'lblRemoteControl
        '
        Me.lblRemoteControl.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRemoteControl.ForeColor = System.Drawing.Color.MediumSpringGreen
        Me.lblRemoteControl.Location = New System.Drawing.Point(112, 19)
        Me.lblRemoteControl.Name = "lblRemoteControl"
        Me.lblRemoteControl.Size = New System.Drawing.Size(172, 46)
        Me.lblRemoteControl.TabIndex = 3
        Me.lblRemoteControl.Text = "Remote Control Mode"
        Me.lblRemoteControl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblRemoteControl.Visible = False
        '
        'panelCDG
        '
        Me.panelCDG.BackColor = System.Drawing.Color.Transparent
        Me.panelCDG.Location = New System.Drawing.Point(19, 19)
        Me.panelCDG.Name = "panelCDG"
        Me.panelCDG.Size = New System.Drawing.Size(59, 44)
        Me.panelCDG.TabIndex = 2
        '
        'panelPlaylist
        '
        Me.panelPlaylist.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.panelPlaylist.Controls.Add(Me.ulPlaylistMenu)
        Me.panelPlaylist.Controls.Add(Me.ugPlaylist)
        Me.panelPlaylist.Controls.Add(Me.ulPlaylistPanel)
        Me.panelPlaylist.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panelPlaylist.Location = New System.Drawing.Point(0, 0)
        Me.panelPlaylist.Name = "panelPlaylist"
        Me.panelPlaylist.Size = New System.Drawing.Size(335, 217)
        Me.panelPlaylist.TabIndex = 4
        '
        'ulPlaylistMenu
        '
        Appearance45.BackColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Appearance45.BackColor2 = System.Drawing.Color.Black
        Appearance45.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance45.FontData.Name = "Arial"
        Appearance45.FontData.SizeInPoints = 10.0!
        Appearance45.ForeColor = System.Drawing.Color.DarkGray
        Appearance45.TextHAlignAsString = "Center"
        Appearance45.TextVAlignAsString = "Middle"
        Me.ulPlaylistMenu.Appearance = Appearance45
        Me.ulPlaylistMenu.AutoSize = True
        Appearance46.BackColor = System.Drawing.Color.Blue
        Appearance46.BackColor2 = System.Drawing.Color.MidnightBlue
        Appearance46.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance46.ForeColor = System.Drawing.Color.White
        Me.ulPlaylistMenu.HotTrackAppearance = Appearance46
        Me.ulPlaylistMenu.Location = New System.Drawing.Point(3, 0)
        Me.ulPlaylistMenu.Name = "ulPlaylistMenu"
        Me.ulPlaylistMenu.Size = New System.Drawing.Size(13, 17)
        Me.ulPlaylistMenu.TabIndex = 9
        Me.ulPlaylistMenu.Text = "≡"
        Me.ToolTip1.SetToolTip(Me.ulPlaylistMenu, "Playlist Menu")
        Me.ulPlaylistMenu.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.ulPlaylistMenu.WrapText = False
        '
        'ugPlaylist
        '
        Me.ugPlaylist.AllowDrop = True
        Me.ugPlaylist.Cursor = System.Windows.Forms.Cursors.Default
        Appearance112.BackColor = System.Drawing.Color.Transparent
        Appearance112.BorderColor = System.Drawing.Color.Transparent
        Appearance112.ForeColor = System.Drawing.Color.Black
        Me.ugPlaylist.DisplayLayout.Appearance = Appearance112
        Me.ugPlaylist.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridColumn0.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.None
        Appearance132.TextHAlignAsString = "Right"
        UltraGridColumn0.CellAppearance = Appearance132
        Appearance133.TextHAlignAsString = "Right"
        UltraGridColumn0.Header.Appearance = Appearance133
        UltraGridColumn0.Header.VisiblePosition = 0
        UltraGridColumn0.MaxWidth = 50
        UltraGridColumn0.MinWidth = 35
        UltraGridColumn0.Width = 36
        UltraGridColumn1.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.None
        UltraGridColumn1.Header.VisiblePosition = 1
        UltraGridColumn1.MinWidth = 50
        UltraGridColumn1.Width = 52
        UltraGridColumn2.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.None
        UltraGridColumn2.Header.VisiblePosition = 2
        UltraGridColumn2.MinWidth = 70
        UltraGridColumn2.Width = 102
        UltraGridColumn64.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.None
        UltraGridColumn64.Header.VisiblePosition = 3
        UltraGridColumn64.MinWidth = 70
        UltraGridColumn64.Width = 85
        UltraGridColumn77.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.None
        Appearance147.TextHAlignAsString = "Center"
        UltraGridColumn77.Header.Appearance = Appearance147
        UltraGridColumn77.Header.VisiblePosition = 4
        UltraGridColumn77.MaxWidth = 30
        UltraGridColumn77.MinWidth = 20
        UltraGridColumn77.Width = 24
        UltraGridColumn79.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.None
        Appearance163.TextHAlignAsString = "Center"
        UltraGridColumn79.CellAppearance = Appearance163
        Appearance164.TextHAlignAsString = "Center"
        UltraGridColumn79.Header.Appearance = Appearance164
        UltraGridColumn79.Header.VisiblePosition = 5
        UltraGridColumn79.MaxWidth = 50
        UltraGridColumn79.MinWidth = 30
        UltraGridColumn79.Width = 36
        UltraGridColumn139.DataType = GetType(Single)
        UltraGridColumn139.Header.VisiblePosition = 6
        UltraGridColumn139.Hidden = True
        UltraGridColumn139.Width = 13
        UltraGridColumn175.Header.VisiblePosition = 7
        UltraGridColumn175.Hidden = True
        UltraGridColumn175.Width = 17
        UltraGridColumn188.DataType = GetType(Single)
        UltraGridColumn188.Header.VisiblePosition = 8
        UltraGridColumn188.Hidden = True
        UltraGridColumn188.Width = 28
        UltraGridColumn189.DataType = GetType(Double)
        UltraGridColumn189.Header.VisiblePosition = 9
        UltraGridColumn189.Hidden = True
        UltraGridColumn189.Width = 40
        UltraGridColumn190.DataType = GetType(Double)
        UltraGridColumn190.Header.VisiblePosition = 10
        UltraGridColumn190.Hidden = True
        UltraGridColumn190.Width = 97
        UltraGridColumn191.Header.VisiblePosition = 11
        UltraGridColumn191.Hidden = True
        UltraGridColumn191.Width = 82
        UltraGridColumn192.Header.VisiblePosition = 12
        UltraGridColumn192.Hidden = True
        UltraGridColumn192.Width = 82
        NG_Band045.Columns.AddRange(New Object() {UltraGridColumn0, UltraGridColumn1, UltraGridColumn2, UltraGridColumn64, UltraGridColumn77, UltraGridColumn79, UltraGridColumn139, UltraGridColumn175, UltraGridColumn188, UltraGridColumn189, UltraGridColumn190, UltraGridColumn191, UltraGridColumn192})
        Me.ugPlaylist.DisplayLayout.BandsSerializer.Add(NG_Band045)
        Me.ugPlaylist.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.ugPlaylist.DisplayLayout.MaxRowScrollRegions = 1
        Me.ugPlaylist.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.ugPlaylist.DisplayLayout.Override.AllowColMoving = Infragistics.Win.UltraWinGrid.AllowColMoving.WithinBand
        Me.ugPlaylist.DisplayLayout.Override.AllowColSizing = Infragistics.Win.UltraWinGrid.AllowColSizing.Free
        Me.ugPlaylist.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.ugPlaylist.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[False]
        Me.ugPlaylist.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        Appearance165.BackColor = System.Drawing.Color.Transparent
        Me.ugPlaylist.DisplayLayout.Override.CardAreaAppearance = Appearance165
        Me.ugPlaylist.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.ugPlaylist.DisplayLayout.Override.ColumnAutoSizeMode = Infragistics.Win.UltraWinGrid.ColumnAutoSizeMode.AllRowsInBand
        Me.ugPlaylist.DisplayLayout.Override.ColumnSizingArea = Infragistics.Win.UltraWinGrid.ColumnSizingArea.HeadersOnly
        Appearance166.BackColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Appearance166.BackColor2 = System.Drawing.Color.Black
        Appearance166.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance166.FontData.BoldAsString = "False"
        Appearance166.FontData.ItalicAsString = "False"
        Appearance166.FontData.Name = "Arial"
        Appearance166.FontData.SizeInPoints = 10.0!
        Appearance166.ForeColor = System.Drawing.Color.DimGray
        Appearance166.TextHAlignAsString = "Left"
        Appearance166.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.ugPlaylist.DisplayLayout.Override.HeaderAppearance = Appearance166
        Appearance167.BackColor = System.Drawing.Color.Black
        Appearance167.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance167.FontData.Name = "Arial"
        Appearance167.FontData.SizeInPoints = 10.0!
        Appearance167.ForeColor = System.Drawing.Color.RoyalBlue
        Me.ugPlaylist.DisplayLayout.Override.RowAppearance = Appearance167
        Appearance168.BackColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(214, Byte), Integer))
        Appearance168.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(7, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(150, Byte), Integer))
        Appearance168.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.ugPlaylist.DisplayLayout.Override.RowSelectorAppearance = Appearance168
        Me.ugPlaylist.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.ugPlaylist.DisplayLayout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.AutoFixed
        Appearance169.BackColor = System.Drawing.Color.MediumBlue
        Appearance169.BackColor2 = System.Drawing.Color.MidnightBlue
        Appearance169.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance169.ForeColor = System.Drawing.Color.White
        Me.ugPlaylist.DisplayLayout.Override.SelectedRowAppearance = Appearance169
        Me.ugPlaylist.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.ugPlaylist.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.ugPlaylist.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.SingleAutoDrag
        Me.ugPlaylist.DisplayLayout.RowConnectorColor = System.Drawing.Color.Transparent
        Me.ugPlaylist.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.None
        Appearance170.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        ScrollBarLook42.Appearance = Appearance170
        Appearance171.BackColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Appearance171.BackColor2 = System.Drawing.Color.Black
        Appearance171.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        ScrollBarLook42.ButtonAppearance = Appearance171
        Appearance172.BackColor = System.Drawing.Color.FromArgb(CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer))
        ScrollBarLook42.TrackAppearance = Appearance172
        Me.ugPlaylist.DisplayLayout.ScrollBarLook = ScrollBarLook42
        Me.ugPlaylist.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.ugPlaylist.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.ugPlaylist.DisplayLayout.TabNavigation = Infragistics.Win.UltraWinGrid.TabNavigation.NextControl
        Me.ugPlaylist.DisplayLayout.ViewStyle = Infragistics.Win.UltraWinGrid.ViewStyle.SingleBand
        Me.ugPlaylist.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ugPlaylist.Location = New System.Drawing.Point(0, 17)
        Me.ugPlaylist.Margin = New System.Windows.Forms.Padding(1)
        Me.ugPlaylist.Name = "ugPlaylist"
        Me.ugPlaylist.Size = New System.Drawing.Size(335, 200)
        Me.ugPlaylist.TabIndex = 6
        Me.ugPlaylist.UseFlatMode = Infragistics.Win.DefaultableBoolean.[True]
        Me.ugPlaylist.Visible = False
        '
        'ulPlaylistPanel
        '
        Appearance107.BackColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Appearance107.BackColor2 = System.Drawing.Color.Black
        Appearance107.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance107.FontData.Name = "Arial"
        Appearance107.FontData.SizeInPoints = 10.0!
        Appearance107.ForeColor = System.Drawing.Color.DarkGray
        Appearance107.TextHAlignAsString = "Center"
        Appearance107.TextVAlignAsString = "Middle"
        Me.ulPlaylistPanel.Appearance = Appearance107
        Me.ulPlaylistPanel.AutoSize = True
        Me.ulPlaylistPanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.ulPlaylistPanel.Location = New System.Drawing.Point(0, 0)
        Me.ulPlaylistPanel.Name = "ulPlaylistPanel"
        Me.ulPlaylistPanel.Size = New System.Drawing.Size(335, 17)
        Me.ulPlaylistPanel.TabIndex = 2
        Me.ulPlaylistPanel.Text = "Playlist"
        Me.ToolTip1.SetToolTip(Me.ulPlaylistPanel, "Playlist (Singer Songs / Total Songs)   Singer Time / Total Time")
        Me.ulPlaylistPanel.WrapText = False
        '
        'ulNowPlayingPanel
        '
        Me.ulNowPlayingPanel.AllowDrop = True
        Appearance113.BackColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Appearance113.BackColor2 = System.Drawing.Color.Black
        Appearance113.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance113.FontData.Name = "Arial"
        Appearance113.FontData.SizeInPoints = 10.0!
        Appearance113.ForeColor = System.Drawing.Color.DarkGray
        Appearance113.TextHAlignAsString = "Center"
        Appearance113.TextVAlignAsString = "Middle"
        Me.ulNowPlayingPanel.Appearance = Appearance113
        Me.ulNowPlayingPanel.AutoSize = True
        Me.ulNowPlayingPanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.ulNowPlayingPanel.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ulNowPlayingPanel.Location = New System.Drawing.Point(0, 0)
        Me.ulNowPlayingPanel.Name = "ulNowPlayingPanel"
        Me.ulNowPlayingPanel.Size = New System.Drawing.Size(335, 17)
        Me.ulNowPlayingPanel.TabIndex = 4
        Me.ulNowPlayingPanel.Text = "Now Playing"
        Me.ulNowPlayingPanel.UseMnemonic = False
        Me.ulNowPlayingPanel.WrapText = False
        '
        'ulTempo
        '
        Appearance30.BackColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Appearance30.BackColor2 = System.Drawing.Color.Black
        Appearance30.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance30.ForeColor = System.Drawing.Color.Gray
        Appearance30.TextHAlignAsString = "Center"
        Appearance30.TextVAlignAsString = "Middle"
        Me.ulTempo.Appearance = Appearance30
        Me.ulTempo.AutoSize = True
        Me.ulTempo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ulTempo.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ulTempo.Location = New System.Drawing.Point(654, 1)
        Me.ulTempo.Margin = New System.Windows.Forms.Padding(1)
        Me.ulTempo.Name = "ulTempo"
        Me.ulTempo.Size = New System.Drawing.Size(40, 15)
        Me.ulTempo.TabIndex = 25
        Me.ulTempo.Text = "Tempo"
        Me.ToolTip1.SetToolTip(Me.ulTempo, "Tempo % (click here to set to Zero)")
        Me.ulTempo.WrapText = False
        '
        'ulCrossFadeTime
        '
        Appearance34.BackColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Appearance34.BackColor2 = System.Drawing.Color.Black
        Appearance34.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance34.ForeColor = System.Drawing.Color.Gray
        Appearance34.TextHAlignAsString = "Center"
        Appearance34.TextVAlignAsString = "Middle"
        Me.ulCrossFadeTime.Appearance = Appearance34
        Me.ulCrossFadeTime.AutoSize = True
        Me.ulCrossFadeTime.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ulCrossFadeTime.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ulCrossFadeTime.Location = New System.Drawing.Point(696, 1)
        Me.ulCrossFadeTime.Margin = New System.Windows.Forms.Padding(1)
        Me.ulCrossFadeTime.Name = "ulCrossFadeTime"
        Me.ulCrossFadeTime.Size = New System.Drawing.Size(40, 15)
        Me.ulCrossFadeTime.TabIndex = 25
        Me.ulCrossFadeTime.Text = "XF"
        Me.ToolTip1.SetToolTip(Me.ulCrossFadeTime, "Cross Fade Time (in seconds)")
        Me.ulCrossFadeTime.WrapText = False
        '
        'ulMasterVolume
        '
        Appearance35.BackColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Appearance35.BackColor2 = System.Drawing.Color.Black
        Appearance35.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance35.ForeColor = System.Drawing.Color.Gray
        Appearance35.TextHAlignAsString = "Center"
        Appearance35.TextVAlignAsString = "Middle"
        Me.ulMasterVolume.Appearance = Appearance35
        Me.ulMasterVolume.AutoSize = True
        Me.ulMasterVolume.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ulMasterVolume.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ulMasterVolume.Location = New System.Drawing.Point(780, 1)
        Me.ulMasterVolume.Margin = New System.Windows.Forms.Padding(1)
        Me.ulMasterVolume.Name = "ulMasterVolume"
        Me.ulMasterVolume.Size = New System.Drawing.Size(40, 15)
        Me.ulMasterVolume.TabIndex = 25
        Me.ulMasterVolume.Text = "MV"
        Me.ToolTip1.SetToolTip(Me.ulMasterVolume, "Master Volume")
        Me.ulMasterVolume.WrapText = False
        '
        'progressCPU
        '
        Appearance96.BackColor = System.Drawing.Color.Black
        Appearance96.ForeColor = System.Drawing.Color.LightGray
        Me.progressCPU.Appearance = Appearance96
        Me.progressCPU.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.progressCPU.Dock = System.Windows.Forms.DockStyle.Fill
        Appearance51.BackColor = System.Drawing.Color.Red
        Appearance51.BackColor2 = System.Drawing.Color.Blue
        Appearance51.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.progressCPU.FillAppearance = Appearance51
        Me.progressCPU.Location = New System.Drawing.Point(859, 18)
        Me.progressCPU.Margin = New System.Windows.Forms.Padding(1)
        Me.progressCPU.Name = "progressCPU"
        Me.progressCPU.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.progressCPU.Size = New System.Drawing.Size(30, 81)
        Me.progressCPU.Style = Infragistics.Win.UltraWinProgressBar.ProgressBarStyle.Continuous
        Me.progressCPU.TabIndex = 26
        Me.progressCPU.Text = "[Formatted]"
        Me.progressCPU.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ulCPU
        '
        Appearance77.BackColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Appearance77.BackColor2 = System.Drawing.Color.Black
        Appearance77.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance77.ForeColor = System.Drawing.Color.Gray
        Appearance77.TextHAlignAsString = "Center"
        Appearance77.TextVAlignAsString = "Middle"
        Me.ulCPU.Appearance = Appearance77
        Me.ulCPU.AutoSize = True
        Me.ulCPU.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ulCPU.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ulCPU.Location = New System.Drawing.Point(859, 1)
        Me.ulCPU.Margin = New System.Windows.Forms.Padding(1)
        Me.ulCPU.Name = "ulCPU"
        Me.ulCPU.Size = New System.Drawing.Size(30, 15)
        Me.ulCPU.TabIndex = 25
    End Sub

End Class
