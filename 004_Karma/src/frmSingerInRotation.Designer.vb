<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSingerInRotation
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
        Me.components = New System.ComponentModel.Container
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand3 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Band 0", -1)
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Place")
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Singer")
        Dim UltraGridColumn3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Title")
        Dim UltraGridColumn4 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Artist")
        Dim UltraGridColumn5 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("AP")
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn6 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Pitch")
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn7 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("DiscID", 0)
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraWinScrollBar3 As Infragistics.Win.UltraWinScrollBar.ScrollBarLook = New Infragistics.Win.UltraWinScrollBar.ScrollBarLook
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Band 0", -1)
        Dim UltraGridColumn14 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("DateTimeSang")
        Dim UltraGridColumn15 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Title")
        Dim UltraGridColumn16 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Artist")
        Dim UltraGridColumn17 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("DiscID")
        Dim UltraGridColumn18 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Pitch")
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn20 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Count", 0)
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn21 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Tempo", 1)
        Dim UltraGridColumn30 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("StartPoint", 2)
        Dim UltraGridColumn31 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("EndPoint", 3)
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraWinScrollBar1 As Infragistics.Win.UltraWinScrollBar.ScrollBarLook = New Infragistics.Win.UltraWinScrollBar.ScrollBarLook
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.cmdClose = New Infragistics.Win.Misc.UltraLabel
        Me.lblSingerName = New System.Windows.Forms.Label
        Me.cmdSetAsUpNext = New Infragistics.Win.Misc.UltraLabel
        Me.txtFirstName = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtLastName = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtEmail = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.ugSingerPlaylist = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.Label6 = New System.Windows.Forms.Label
        Me.cmdRemoveFromRotation = New Infragistics.Win.Misc.UltraLabel
        Me.ugSingerHistory = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.lblSingerHistory = New System.Windows.Forms.Label
        Me.cbTrackHistory = New System.Windows.Forms.CheckBox
        Me.cmdClearSingerHistory = New Infragistics.Win.Misc.UltraLabel
        Me.timerEnable = New System.Windows.Forms.Timer(Me.components)
        CType(Me.ugSingerPlaylist, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ugSingerHistory, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmdClose
        '
        Me.cmdClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance15.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Appearance15.BackColor2 = System.Drawing.Color.Black
        Appearance15.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance15.FontData.Name = "Arial"
        Appearance15.FontData.SizeInPoints = 10.0!
        Appearance15.ForeColor = System.Drawing.Color.DarkGray
        Appearance15.TextHAlignAsString = "Center"
        Appearance15.TextVAlignAsString = "Middle"
        Me.cmdClose.Appearance = Appearance15
        Appearance16.BackColor = System.Drawing.Color.Blue
        Appearance16.BackColor2 = System.Drawing.Color.MidnightBlue
        Appearance16.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance16.ForeColor = System.Drawing.Color.White
        Me.cmdClose.HotTrackAppearance = Appearance16
        Me.cmdClose.Location = New System.Drawing.Point(907, 463)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(75, 26)
        Me.cmdClose.TabIndex = 33
        Me.cmdClose.Text = "Close"
        Me.cmdClose.UseHotTracking = Infragistics.Win.DefaultableBoolean.True
        '
        'lblSingerName
        '
        Me.lblSingerName.Font = New System.Drawing.Font("Arial", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSingerName.ForeColor = System.Drawing.Color.CornflowerBlue
        Me.lblSingerName.Location = New System.Drawing.Point(525, 8)
        Me.lblSingerName.Name = "lblSingerName"
        Me.lblSingerName.Size = New System.Drawing.Size(246, 74)
        Me.lblSingerName.TabIndex = 34
        Me.lblSingerName.Text = "lblSingerName"
        '
        'cmdSetAsUpNext
        '
        Me.cmdSetAsUpNext.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance17.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Appearance17.BackColor2 = System.Drawing.Color.Black
        Appearance17.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance17.FontData.Name = "Arial"
        Appearance17.FontData.SizeInPoints = 10.0!
        Appearance17.ForeColor = System.Drawing.Color.DarkGray
        Appearance17.TextHAlignAsString = "Center"
        Appearance17.TextVAlignAsString = "Middle"
        Me.cmdSetAsUpNext.Appearance = Appearance17
        Appearance18.BackColor = System.Drawing.Color.Blue
        Appearance18.BackColor2 = System.Drawing.Color.MidnightBlue
        Appearance18.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance18.ForeColor = System.Drawing.Color.White
        Me.cmdSetAsUpNext.HotTrackAppearance = Appearance18
        Me.cmdSetAsUpNext.Location = New System.Drawing.Point(531, 463)
        Me.cmdSetAsUpNext.Name = "cmdSetAsUpNext"
        Me.cmdSetAsUpNext.Size = New System.Drawing.Size(157, 26)
        Me.cmdSetAsUpNext.TabIndex = 35
        Me.cmdSetAsUpNext.Text = "Set as ""Up Next"""
        Me.cmdSetAsUpNext.UseHotTracking = Infragistics.Win.DefaultableBoolean.True
        '
        'txtFirstName
        '
        Me.txtFirstName.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtFirstName.BackColor = System.Drawing.Color.Black
        Me.txtFirstName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtFirstName.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFirstName.ForeColor = System.Drawing.Color.Khaki
        Me.txtFirstName.Location = New System.Drawing.Point(859, 8)
        Me.txtFirstName.Name = "txtFirstName"
        Me.txtFirstName.Size = New System.Drawing.Size(122, 22)
        Me.txtFirstName.TabIndex = 41
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(777, 10)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(76, 16)
        Me.Label3.TabIndex = 40
        Me.Label3.Text = "First Name"
        '
        'txtLastName
        '
        Me.txtLastName.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtLastName.BackColor = System.Drawing.Color.Black
        Me.txtLastName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtLastName.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLastName.ForeColor = System.Drawing.Color.Khaki
        Me.txtLastName.Location = New System.Drawing.Point(859, 36)
        Me.txtLastName.Name = "txtLastName"
        Me.txtLastName.Size = New System.Drawing.Size(122, 22)
        Me.txtLastName.TabIndex = 43
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(777, 38)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(75, 16)
        Me.Label4.TabIndex = 42
        Me.Label4.Text = "Last Name"
        '
        'txtEmail
        '
        Me.txtEmail.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtEmail.BackColor = System.Drawing.Color.Black
        Me.txtEmail.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtEmail.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEmail.ForeColor = System.Drawing.Color.Khaki
        Me.txtEmail.Location = New System.Drawing.Point(825, 64)
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Size = New System.Drawing.Size(157, 22)
        Me.txtEmail.TabIndex = 45
        '
        'Label5
        '
        Me.Label5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(777, 66)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(42, 16)
        Me.Label5.TabIndex = 44
        Me.Label5.Text = "Email"
        '
        'ugSingerPlaylist
        '
        Me.ugSingerPlaylist.AllowDrop = True
        Me.ugSingerPlaylist.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ugSingerPlaylist.Cursor = System.Windows.Forms.Cursors.Default
        Appearance43.BackColor = System.Drawing.Color.Black
        Appearance43.BorderColor = System.Drawing.Color.Transparent
        Appearance43.ForeColor = System.Drawing.Color.Black
        Me.ugSingerPlaylist.DisplayLayout.Appearance = Appearance43
        Me.ugSingerPlaylist.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridColumn1.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        Appearance19.TextHAlignAsString = "Right"
        UltraGridColumn1.CellAppearance = Appearance19
        Appearance45.TextHAlignAsString = "Right"
        UltraGridColumn1.Header.Appearance = Appearance45
        UltraGridColumn1.Header.VisiblePosition = 0
        UltraGridColumn1.Width = 31
        UltraGridColumn2.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn2.Header.VisiblePosition = 1
        UltraGridColumn2.Hidden = True
        UltraGridColumn2.Width = 109
        UltraGridColumn3.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn3.Header.VisiblePosition = 2
        UltraGridColumn3.Width = 173
        UltraGridColumn4.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn4.Header.VisiblePosition = 3
        UltraGridColumn4.Width = 133
        UltraGridColumn5.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        Appearance46.TextHAlignAsString = "Center"
        UltraGridColumn5.Header.Appearance = Appearance46
        UltraGridColumn5.Header.VisiblePosition = 5
        UltraGridColumn5.Hidden = True
        UltraGridColumn5.Width = 43
        UltraGridColumn6.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        Appearance1.TextHAlignAsString = "Center"
        UltraGridColumn6.CellAppearance = Appearance1
        Appearance2.TextHAlignAsString = "Center"
        UltraGridColumn6.Header.Appearance = Appearance2
        UltraGridColumn6.Header.VisiblePosition = 6
        UltraGridColumn6.Width = 36
        UltraGridColumn7.Header.VisiblePosition = 4
        UltraGridColumn7.Width = 78
        UltraGridBand3.Columns.AddRange(New Object() {UltraGridColumn1, UltraGridColumn2, UltraGridColumn3, UltraGridColumn4, UltraGridColumn5, UltraGridColumn6, UltraGridColumn7})
        Me.ugSingerPlaylist.DisplayLayout.BandsSerializer.Add(UltraGridBand3)
        Me.ugSingerPlaylist.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.ugSingerPlaylist.DisplayLayout.MaxRowScrollRegions = 1
        Me.ugSingerPlaylist.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.ugSingerPlaylist.DisplayLayout.Override.AllowColMoving = Infragistics.Win.UltraWinGrid.AllowColMoving.WithinBand
        Me.ugSingerPlaylist.DisplayLayout.Override.AllowColSizing = Infragistics.Win.UltraWinGrid.AllowColSizing.Free
        Me.ugSingerPlaylist.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
        Me.ugSingerPlaylist.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False
        Me.ugSingerPlaylist.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
        Appearance3.BackColor = System.Drawing.Color.Transparent
        Me.ugSingerPlaylist.DisplayLayout.Override.CardAreaAppearance = Appearance3
        Me.ugSingerPlaylist.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.ugSingerPlaylist.DisplayLayout.Override.ColumnAutoSizeMode = Infragistics.Win.UltraWinGrid.ColumnAutoSizeMode.AllRowsInBand
        Appearance4.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Appearance4.BackColor2 = System.Drawing.Color.Black
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance4.FontData.BoldAsString = "False"
        Appearance4.FontData.ItalicAsString = "False"
        Appearance4.FontData.Name = "Arial"
        Appearance4.FontData.SizeInPoints = 8.0!
        Appearance4.ForeColor = System.Drawing.Color.DimGray
        Appearance4.TextHAlignAsString = "Left"
        Appearance4.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.ugSingerPlaylist.DisplayLayout.Override.HeaderAppearance = Appearance4
        Appearance5.BackColor = System.Drawing.Color.Black
        Appearance5.FontData.Name = "Arial"
        Appearance5.FontData.SizeInPoints = 8.0!
        Appearance5.ForeColor = System.Drawing.Color.RoyalBlue
        Me.ugSingerPlaylist.DisplayLayout.Override.RowAppearance = Appearance5
        Appearance6.BackColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(214, Byte), Integer))
        Appearance6.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(7, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(150, Byte), Integer))
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.ugSingerPlaylist.DisplayLayout.Override.RowSelectorAppearance = Appearance6
        Me.ugSingerPlaylist.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.False
        Me.ugSingerPlaylist.DisplayLayout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.AutoFixed
        Appearance7.BackColor = System.Drawing.Color.MediumBlue
        Appearance7.BackColor2 = System.Drawing.Color.MidnightBlue
        Appearance7.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance7.ForeColor = System.Drawing.Color.White
        Me.ugSingerPlaylist.DisplayLayout.Override.SelectedRowAppearance = Appearance7
        Me.ugSingerPlaylist.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.ugSingerPlaylist.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.ugSingerPlaylist.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.ExtendedAutoDrag
        Me.ugSingerPlaylist.DisplayLayout.RowConnectorColor = System.Drawing.Color.Transparent
        Me.ugSingerPlaylist.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.None
        Appearance14.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        UltraWinScrollBar3.Appearance = Appearance14
        Appearance36.BackColor = System.Drawing.Color.Gray
        Appearance36.BackColor2 = System.Drawing.Color.Black
        Appearance36.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        UltraWinScrollBar3.ButtonAppearance = Appearance36
        Appearance37.BackColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer))
        UltraWinScrollBar3.TrackAppearance = Appearance37
        Me.ugSingerPlaylist.DisplayLayout.ScrollBarLook = UltraWinScrollBar3
        Me.ugSingerPlaylist.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.ugSingerPlaylist.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.ugSingerPlaylist.DisplayLayout.TabNavigation = Infragistics.Win.UltraWinGrid.TabNavigation.NextControl
        Me.ugSingerPlaylist.DisplayLayout.ViewStyle = Infragistics.Win.UltraWinGrid.ViewStyle.SingleBand
        Me.ugSingerPlaylist.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ugSingerPlaylist.Location = New System.Drawing.Point(531, 103)
        Me.ugSingerPlaylist.Name = "ugSingerPlaylist"
        Me.ugSingerPlaylist.Size = New System.Drawing.Size(451, 349)
        Me.ugSingerPlaylist.TabIndex = 46
        Me.ugSingerPlaylist.UseFlatMode = Infragistics.Win.DefaultableBoolean.True
        '
        'Label6
        '
        Me.Label6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label6.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label6.Location = New System.Drawing.Point(511, 82)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(470, 18)
        Me.Label6.TabIndex = 47
        Me.Label6.Text = "Queued"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'cmdRemoveFromRotation
        '
        Me.cmdRemoveFromRotation.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance20.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Appearance20.BackColor2 = System.Drawing.Color.Black
        Appearance20.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance20.FontData.Name = "Arial"
        Appearance20.FontData.SizeInPoints = 10.0!
        Appearance20.ForeColor = System.Drawing.Color.DarkGray
        Appearance20.TextHAlignAsString = "Center"
        Appearance20.TextVAlignAsString = "Middle"
        Me.cmdRemoveFromRotation.Appearance = Appearance20
        Appearance21.BackColor = System.Drawing.Color.Blue
        Appearance21.BackColor2 = System.Drawing.Color.MidnightBlue
        Appearance21.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance21.ForeColor = System.Drawing.Color.White
        Me.cmdRemoveFromRotation.HotTrackAppearance = Appearance21
        Me.cmdRemoveFromRotation.Location = New System.Drawing.Point(694, 463)
        Me.cmdRemoveFromRotation.Name = "cmdRemoveFromRotation"
        Me.cmdRemoveFromRotation.Size = New System.Drawing.Size(157, 26)
        Me.cmdRemoveFromRotation.TabIndex = 48
        Me.cmdRemoveFromRotation.Text = "Remove from Rotation"
        Me.cmdRemoveFromRotation.UseHotTracking = Infragistics.Win.DefaultableBoolean.True
        '
        'ugSingerHistory
        '
        Me.ugSingerHistory.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ugSingerHistory.Cursor = System.Windows.Forms.Cursors.Default
        Appearance44.BackColor = System.Drawing.Color.Black
        Appearance44.BorderColor = System.Drawing.Color.Transparent
        Appearance44.ForeColor = System.Drawing.Color.Black
        Me.ugSingerHistory.DisplayLayout.Appearance = Appearance44
        Me.ugSingerHistory.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridColumn14.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn14.Format = ""
        UltraGridColumn14.Header.Caption = "Last Sang"
        UltraGridColumn14.Header.VisiblePosition = 0
        UltraGridColumn14.MaskInput = "{date} {time}"
        UltraGridColumn14.Width = 98
        UltraGridColumn15.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn15.Header.VisiblePosition = 2
        UltraGridColumn15.Width = 137
        UltraGridColumn16.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn16.Header.VisiblePosition = 3
        UltraGridColumn16.Width = 131
        UltraGridColumn17.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn17.Header.VisiblePosition = 4
        UltraGridColumn17.Width = 51
        UltraGridColumn18.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        Appearance29.TextHAlignAsString = "Center"
        UltraGridColumn18.CellAppearance = Appearance29
        Appearance30.TextHAlignAsString = "Center"
        UltraGridColumn18.Header.Appearance = Appearance30
        UltraGridColumn18.Header.VisiblePosition = 5
        UltraGridColumn18.Width = 38
        Appearance31.TextHAlignAsString = "Center"
        UltraGridColumn20.CellAppearance = Appearance31
        Appearance32.TextHAlignAsString = "Center"
        UltraGridColumn20.Header.Appearance = Appearance32
        UltraGridColumn20.Header.VisiblePosition = 1
        UltraGridColumn20.Width = 58
        UltraGridColumn21.Header.VisiblePosition = 6
        UltraGridColumn21.Hidden = True
        UltraGridColumn21.Width = 95
        UltraGridColumn30.Header.VisiblePosition = 7
        UltraGridColumn30.Hidden = True
        UltraGridColumn30.Width = 92
        UltraGridColumn31.Header.VisiblePosition = 8
        UltraGridColumn31.Hidden = True
        UltraGridColumn31.Width = 92
        UltraGridBand1.Columns.AddRange(New Object() {UltraGridColumn14, UltraGridColumn15, UltraGridColumn16, UltraGridColumn17, UltraGridColumn18, UltraGridColumn20, UltraGridColumn21, UltraGridColumn30, UltraGridColumn31})
        Me.ugSingerHistory.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.ugSingerHistory.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.ugSingerHistory.DisplayLayout.MaxRowScrollRegions = 1
        Me.ugSingerHistory.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.ugSingerHistory.DisplayLayout.Override.AllowColMoving = Infragistics.Win.UltraWinGrid.AllowColMoving.WithinBand
        Me.ugSingerHistory.DisplayLayout.Override.AllowColSizing = Infragistics.Win.UltraWinGrid.AllowColSizing.Free
        Me.ugSingerHistory.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
        Me.ugSingerHistory.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False
        Me.ugSingerHistory.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
        Appearance23.BackColor = System.Drawing.Color.Transparent
        Me.ugSingerHistory.DisplayLayout.Override.CardAreaAppearance = Appearance23
        Me.ugSingerHistory.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.ugSingerHistory.DisplayLayout.Override.ColumnAutoSizeMode = Infragistics.Win.UltraWinGrid.ColumnAutoSizeMode.AllRowsInBand
        Appearance24.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Appearance24.BackColor2 = System.Drawing.Color.Black
        Appearance24.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance24.FontData.BoldAsString = "False"
        Appearance24.FontData.ItalicAsString = "False"
        Appearance24.FontData.Name = "Arial"
        Appearance24.FontData.SizeInPoints = 8.0!
        Appearance24.ForeColor = System.Drawing.Color.DimGray
        Appearance24.TextHAlignAsString = "Left"
        Appearance24.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.ugSingerHistory.DisplayLayout.Override.HeaderAppearance = Appearance24
        Me.ugSingerHistory.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance25.BackColor = System.Drawing.Color.Black
        Appearance25.FontData.Name = "Arial"
        Appearance25.FontData.SizeInPoints = 8.0!
        Appearance25.ForeColor = System.Drawing.Color.RoyalBlue
        Me.ugSingerHistory.DisplayLayout.Override.RowAppearance = Appearance25
        Appearance26.BackColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(214, Byte), Integer))
        Appearance26.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(7, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(150, Byte), Integer))
        Appearance26.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.ugSingerHistory.DisplayLayout.Override.RowSelectorAppearance = Appearance26
        Me.ugSingerHistory.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.False
        Me.ugSingerHistory.DisplayLayout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.AutoFixed
        Appearance27.BackColor = System.Drawing.Color.MediumBlue
        Appearance27.BackColor2 = System.Drawing.Color.MidnightBlue
        Appearance27.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance27.ForeColor = System.Drawing.Color.White
        Me.ugSingerHistory.DisplayLayout.Override.SelectedRowAppearance = Appearance27
        Me.ugSingerHistory.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.ugSingerHistory.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.ugSingerHistory.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.ExtendedAutoDrag
        Me.ugSingerHistory.DisplayLayout.RowConnectorColor = System.Drawing.Color.Transparent
        Me.ugSingerHistory.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.None
        Appearance28.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        UltraWinScrollBar1.Appearance = Appearance28
        Appearance33.BackColor = System.Drawing.Color.Gray
        Appearance33.BackColor2 = System.Drawing.Color.Black
        Appearance33.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        UltraWinScrollBar1.ButtonAppearance = Appearance33
        Appearance34.BackColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer))
        UltraWinScrollBar1.TrackAppearance = Appearance34
        Me.ugSingerHistory.DisplayLayout.ScrollBarLook = UltraWinScrollBar1
        Me.ugSingerHistory.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.ugSingerHistory.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.ugSingerHistory.DisplayLayout.TabNavigation = Infragistics.Win.UltraWinGrid.TabNavigation.NextControl
        Me.ugSingerHistory.DisplayLayout.ViewStyle = Infragistics.Win.UltraWinGrid.ViewStyle.SingleBand
        Me.ugSingerHistory.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ugSingerHistory.Location = New System.Drawing.Point(12, 36)
        Me.ugSingerHistory.Name = "ugSingerHistory"
        Me.ugSingerHistory.Size = New System.Drawing.Size(513, 453)
        Me.ugSingerHistory.TabIndex = 49
        Me.ugSingerHistory.UseFlatMode = Infragistics.Win.DefaultableBoolean.True
        '
        'lblSingerHistory
        '
        Me.lblSingerHistory.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblSingerHistory.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSingerHistory.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblSingerHistory.Location = New System.Drawing.Point(9, 9)
        Me.lblSingerHistory.Name = "lblSingerHistory"
        Me.lblSingerHistory.Size = New System.Drawing.Size(516, 18)
        Me.lblSingerHistory.TabIndex = 50
        Me.lblSingerHistory.Text = "History"
        Me.lblSingerHistory.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'cbTrackHistory
        '
        Me.cbTrackHistory.AutoSize = True
        Me.cbTrackHistory.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbTrackHistory.Location = New System.Drawing.Point(12, 9)
        Me.cbTrackHistory.Name = "cbTrackHistory"
        Me.cbTrackHistory.Size = New System.Drawing.Size(109, 20)
        Me.cbTrackHistory.TabIndex = 51
        Me.cbTrackHistory.Text = "Track History"
        Me.cbTrackHistory.UseVisualStyleBackColor = True
        '
        'cmdClearSingerHistory
        '
        Me.cmdClearSingerHistory.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance40.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Appearance40.BackColor2 = System.Drawing.Color.Black
        Appearance40.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance40.FontData.Name = "Arial"
        Appearance40.FontData.SizeInPoints = 8.0!
        Appearance40.ForeColor = System.Drawing.Color.DarkGray
        Appearance40.TextHAlignAsString = "Center"
        Appearance40.TextVAlignAsString = "Middle"
        Me.cmdClearSingerHistory.Appearance = Appearance40
        Appearance41.BackColor = System.Drawing.Color.Blue
        Appearance41.BackColor2 = System.Drawing.Color.MidnightBlue
        Appearance41.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance41.ForeColor = System.Drawing.Color.White
        Me.cmdClearSingerHistory.HotTrackAppearance = Appearance41
        Me.cmdClearSingerHistory.Location = New System.Drawing.Point(437, 15)
        Me.cmdClearSingerHistory.Name = "cmdClearSingerHistory"
        Me.cmdClearSingerHistory.Size = New System.Drawing.Size(88, 15)
        Me.cmdClearSingerHistory.TabIndex = 52
        Me.cmdClearSingerHistory.Text = "Clear History"
        Me.cmdClearSingerHistory.UseHotTracking = Infragistics.Win.DefaultableBoolean.True
        '
        'timerEnable
        '
        Me.timerEnable.Interval = 200
        '
        'frmSingerInRotation
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(994, 501)
        Me.ControlBox = False
        Me.Controls.Add(Me.ugSingerHistory)
        Me.Controls.Add(Me.cbTrackHistory)
        Me.Controls.Add(Me.lblSingerName)
        Me.Controls.Add(Me.ugSingerPlaylist)
        Me.Controls.Add(Me.cmdClearSingerHistory)
        Me.Controls.Add(Me.cmdRemoveFromRotation)
        Me.Controls.Add(Me.cmdClose)
        Me.Controls.Add(Me.txtEmail)
        Me.Controls.Add(Me.txtLastName)
        Me.Controls.Add(Me.cmdSetAsUpNext)
        Me.Controls.Add(Me.txtFirstName)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.lblSingerHistory)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label6)
        Me.ForeColor = System.Drawing.Color.LightGray
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSingerInRotation"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Rotation Singer"
        CType(Me.ugSingerPlaylist, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ugSingerHistory, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmdClose As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblSingerName As System.Windows.Forms.Label
    Friend WithEvents cmdSetAsUpNext As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtFirstName As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtLastName As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtEmail As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents ugSingerPlaylist As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents cmdRemoveFromRotation As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ugSingerHistory As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents lblSingerHistory As System.Windows.Forms.Label
    Friend WithEvents cbTrackHistory As System.Windows.Forms.CheckBox
    Friend WithEvents SetPitchToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmdClearSingerHistory As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents timerEnable As System.Windows.Forms.Timer
End Class
