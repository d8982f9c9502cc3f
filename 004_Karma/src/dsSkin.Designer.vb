Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(), _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"), _
 Global.System.ComponentModel.ToolboxItem(True), _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"), _
 Global.System.Xml.Serialization.XmlRootAttribute("dsSkin"), _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")> _
Public Class dsSkin
    Inherits Global.System.Data.DataSet

    Private tableSkins As SkinsDataTable

    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Public Sub New()
        MyBase.New()
        Me.BeginInit()
        Me.InitClass()
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit()
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context, False)
        If (Me.IsBinarySerialized(info, context) = True) Then
            Me.InitVars(False)
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            Return
        End If
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)), String)
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            If (Not (ds.Tables("Skins")) Is Nothing) Then
                MyBase.Tables.Add(New SkinsDataTable(ds.Tables("Skins")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, False, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars()
        Else
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        End If
        Me.GetSerializationData(info, context)
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property Skins() As SkinsDataTable
        Get
            Return Me.tableSkins
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
     Global.System.ComponentModel.BrowsableAttribute(True), _
    Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Visible)> _
    Public Overrides Property SchemaSerializationMode() As Global.System.Data.SchemaSerializationMode
        Get
            Return Me._schemaSerializationMode
        End Get
        Set
            Me._schemaSerializationMode = value
        End Set
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
        Get
            Return MyBase.Tables
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
        Get
            Return MyBase.Relations
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit()
        Me.InitClass()
        Me.EndInit()
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As dsSkin = CType(MyBase.Clone, dsSkin)
        cln.InitVars()
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Me.Reset()
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXml(reader)
            If (Not (ds.Tables("Skins")) Is Nothing) Then
                MyBase.Tables.Add(New SkinsDataTable(ds.Tables("Skins")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, False, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars()
        Else
            Me.ReadXml(reader)
            Me.InitVars()
        End If
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Friend Overloads Sub InitVars()
        Me.InitVars(True)
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tableSkins = CType(MyBase.Tables("Skins"), SkinsDataTable)
        If (initTable = True) Then
            If (Not (Me.tableSkins) Is Nothing) Then
                Me.tableSkins.InitVars()
            End If
        End If
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Private Sub InitClass()
        Me.DataSetName = "dsSkin"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/dsSkin.xsd"
        Me.EnforceConstraints = True
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableSkins = New SkinsDataTable()
        MyBase.Tables.Add(Me.tableSkins)
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Private Function ShouldSerializeSkins() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars()
        End If
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        Dim ds As dsSkin = New dsSkin()
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
        Dim any As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
        any.Namespace = ds.Namespace
        sequence.Items.Add(any)
        type.Particle = sequence
        Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
        If xs.Contains(dsSchema.TargetNamespace) Then
            Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
            Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
            Try
                Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                dsSchema.Write(s1)
                Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                Do While schemas.MoveNext
                    schema = CType(schemas.Current, Global.System.Xml.Schema.XmlSchema)
                    s2.SetLength(0)
                    schema.Write(s2)
                    If (s1.Length = s2.Length) Then
                        s1.Position = 0
                        s2.Position = 0

                        Do While ((s1.Position <> s1.Length) _
                                    AndAlso (s1.ReadByte = s2.ReadByte))


                        Loop
                        If (s1.Position = s1.Length) Then
                            Return type
                        End If
                    End If

                Loop
            Finally
                If (Not (s1) Is Nothing) Then
                    s1.Close()
                End If
                If (Not (s2) Is Nothing) Then
                    s2.Close()
                End If
            End Try
        End If
        xs.Add(dsSchema)
        Return type
    End Function

    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Public Delegate Sub SkinsRowChangeEventHandler(ByVal sender As Object, ByVal e As SkinsRowChangeEvent)

    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Public Class SkinsRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As SkinsRow

        Private eventAction As Global.System.Data.DataRowAction

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub New(ByVal row As SkinsRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property Row() As SkinsRow
            Get
                Return Me.eventRow
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    <Global.System.Serializable(), _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")> _
    Public Class SkinsDataTable
        Inherits Global.System.Data.TypedTableBase(Of SkinsRow)

        Private columnClockForeColor As Global.System.Data.DataColumn

        Private columnFormBackColor As Global.System.Data.DataColumn

        Private columnGradientButtonForeColor As Global.System.Data.DataColumn

        Private columnGradientBackColor As Global.System.Data.DataColumn

        Private columnGradientBackColor2 As Global.System.Data.DataColumn

        Private columnGridHeaderForeColor As Global.System.Data.DataColumn

        Private columnLabelForeColor As Global.System.Data.DataColumn

        Private columnLRMetersForeColor As Global.System.Data.DataColumn

        Private columnMediaRowForeColor As Global.System.Data.DataColumn

        Private columnPanelTitleForeColor As Global.System.Data.DataColumn

        Private columnPlayerFadeStopButtonForeColor As Global.System.Data.DataColumn

        Private columnPlayerNextSingerButtonForeColor As Global.System.Data.DataColumn

        Private columnPlayerNextButtonForeColor As Global.System.Data.DataColumn

        Private columnPlayerPlayButtonForeColor As Global.System.Data.DataColumn

        Private columnPlayerStopButtonForeColor As Global.System.Data.DataColumn

        Private columnPlayerTopButtonForeColor As Global.System.Data.DataColumn

        Private columnPlaylistRowForeColor As Global.System.Data.DataColumn

        Private columnRotationRowForeColor As Global.System.Data.DataColumn

        Private columnScrollBarBackColor As Global.System.Data.DataColumn

        Private columnSearchTextForeColor As Global.System.Data.DataColumn

        Private columnSelectedRowForeColor As Global.System.Data.DataColumn

        Private columnSelectedRowBackColor As Global.System.Data.DataColumn

        Private columnSelectedRowBackColor2 As Global.System.Data.DataColumn

        Private columnValueForeColor As Global.System.Data.DataColumn

        Private columnWaveformForeColor As Global.System.Data.DataColumn

        Private columnWaveformPositionIndicatorColor As Global.System.Data.DataColumn

        Private columnWaveformStartPointIndicatorColor As Global.System.Data.DataColumn

        Private columnWaveformEndPointIndicatorColor As Global.System.Data.DataColumn

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub New()
            MyBase.New()
            Me.TableName = "Skins"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New()
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars()
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property ClockForeColorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnClockForeColor
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property FormBackColorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFormBackColor
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property GradientButtonForeColorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGradientButtonForeColor
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property GradientBackColorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGradientBackColor
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property GradientBackColor2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnGradientBackColor2
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property GridHeaderForeColorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGridHeaderForeColor
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property LabelForeColorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLabelForeColor
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property LRMetersForeColorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLRMetersForeColor
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property MediaRowForeColorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMediaRowForeColor
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property PanelTitleForeColorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPanelTitleForeColor
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property PlayerFadeStopButtonForeColorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPlayerFadeStopButtonForeColor
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property PlayerNextSingerButtonForeColorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPlayerNextSingerButtonForeColor
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property PlayerNextButtonForeColorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPlayerNextButtonForeColor
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property PlayerPlayButtonForeColorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPlayerPlayButtonForeColor
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property PlayerStopButtonForeColorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPlayerStopButtonForeColor
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property PlayerTopButtonForeColorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPlayerTopButtonForeColor
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property PlaylistRowForeColorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPlaylistRowForeColor
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property RotationRowForeColorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRotationRowForeColor
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property ScrollBarBackColorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnScrollBarBackColor
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property SearchTextForeColorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSearchTextForeColor
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property SelectedRowForeColorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSelectedRowForeColor
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property SelectedRowBackColorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSelectedRowBackColor
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property SelectedRowBackColor2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSelectedRowBackColor2
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property ValueForeColorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnValueForeColor
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property WaveformForeColorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWaveformForeColor
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property WaveformPositionIndicatorColorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWaveformPositionIndicatorColor
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property WaveformStartPointIndicatorColorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWaveformStartPointIndicatorColor
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property WaveformEndPointIndicatorColorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWaveformEndPointIndicatorColor
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
         Global.System.ComponentModel.Browsable(False)> _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Default ReadOnly Property Item(ByVal index As Integer) As SkinsRow
            Get
                Return CType(Me.Rows(index), SkinsRow)
            End Get
        End Property

        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Event SkinsRowChanging As SkinsRowChangeEventHandler

        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Event SkinsRowChanged As SkinsRowChangeEventHandler

        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Event SkinsRowDeleting As SkinsRowChangeEventHandler

        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Event SkinsRowDeleted As SkinsRowChangeEventHandler

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Overloads Sub AddSkinsRow(ByVal row As SkinsRow)
            Me.Rows.Add(row)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Overloads Function AddSkinsRow(ByVal ClockForeColor As Integer, ByVal FormBackColor As Integer, ByVal GradientButtonForeColor As Integer, ByVal GradientBackColor As Integer, ByVal GradientBackColor2 As Integer, ByVal GridHeaderForeColor As Integer, ByVal LabelForeColor As Integer, ByVal LRMetersForeColor As Integer, ByVal MediaRowForeColor As Integer, ByVal PanelTitleForeColor As Integer, ByVal PlayerFadeStopButtonForeColor As Integer, ByVal PlayerNextSingerButtonForeColor As Integer, ByVal PlayerNextButtonForeColor As Integer, ByVal PlayerPlayButtonForeColor As Integer, ByVal PlayerStopButtonForeColor As Integer, ByVal PlayerTopButtonForeColor As Integer, ByVal PlaylistRowForeColor As Integer, ByVal RotationRowForeColor As Integer, ByVal ScrollBarBackColor As Integer, ByVal SearchTextForeColor As Integer, ByVal SelectedRowForeColor As Integer, ByVal SelectedRowBackColor As Integer, ByVal SelectedRowBackColor2 As Integer, ByVal ValueForeColor As Integer, ByVal WaveformForeColor As Integer, ByVal WaveformPositionIndicatorColor As Integer, ByVal WaveformStartPointIndicatorColor As Integer, ByVal WaveformEndPointIndicatorColor As Integer) As SkinsRow
            Dim rowSkinsRow As SkinsRow = CType(Me.NewRow, SkinsRow)
            Dim columnValuesArray() As Object = New Object() {ClockForeColor, FormBackColor, GradientButtonForeColor, GradientBackColor, GradientBackColor2, GridHeaderForeColor, LabelForeColor, LRMetersForeColor, MediaRowForeColor, PanelTitleForeColor, PlayerFadeStopButtonForeColor, PlayerNextSingerButtonForeColor, PlayerNextButtonForeColor, PlayerPlayButtonForeColor, PlayerStopButtonForeColor, PlayerTopButtonForeColor, PlaylistRowForeColor, RotationRowForeColor, ScrollBarBackColor, SearchTextForeColor, SelectedRowForeColor, SelectedRowBackColor, SelectedRowBackColor2, ValueForeColor, WaveformForeColor, WaveformPositionIndicatorColor, WaveformStartPointIndicatorColor, WaveformEndPointIndicatorColor}
            rowSkinsRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowSkinsRow)
            Return rowSkinsRow
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As SkinsDataTable = CType(MyBase.Clone, SkinsDataTable)
            cln.InitVars()
            Return cln
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New SkinsDataTable()
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Friend Sub InitVars()
            Me.columnClockForeColor = MyBase.Columns("ClockForeColor")
            Me.columnFormBackColor = MyBase.Columns("FormBackColor")
            Me.columnGradientButtonForeColor = MyBase.Columns("GradientButtonForeColor")
            Me.columnGradientBackColor = MyBase.Columns("GradientBackColor")
            Me.columnGradientBackColor2 = MyBase.Columns("GradientBackColor2")
            Me.columnGridHeaderForeColor = MyBase.Columns("GridHeaderForeColor")
            Me.columnLabelForeColor = MyBase.Columns("LabelForeColor")
            Me.columnLRMetersForeColor = MyBase.Columns("LRMetersForeColor")
            Me.columnMediaRowForeColor = MyBase.Columns("MediaRowForeColor")
            Me.columnPanelTitleForeColor = MyBase.Columns("PanelTitleForeColor")
            Me.columnPlayerFadeStopButtonForeColor = MyBase.Columns("PlayerFadeStopButtonForeColor")
            Me.columnPlayerNextSingerButtonForeColor = MyBase.Columns("PlayerNextSingerButtonForeColor")
            Me.columnPlayerNextButtonForeColor = MyBase.Columns("PlayerNextButtonForeColor")
            Me.columnPlayerPlayButtonForeColor = MyBase.Columns("PlayerPlayButtonForeColor")
            Me.columnPlayerStopButtonForeColor = MyBase.Columns("PlayerStopButtonForeColor")
            Me.columnPlayerTopButtonForeColor = MyBase.Columns("PlayerTopButtonForeColor")
            Me.columnPlaylistRowForeColor = MyBase.Columns("PlaylistRowForeColor")
            Me.columnRotationRowForeColor = MyBase.Columns("RotationRowForeColor")
            Me.columnScrollBarBackColor = MyBase.Columns("ScrollBarBackColor")
            Me.columnSearchTextForeColor = MyBase.Columns("SearchTextForeColor")
            Me.columnSelectedRowForeColor = MyBase.Columns("SelectedRowForeColor")
            Me.columnSelectedRowBackColor = MyBase.Columns("SelectedRowBackColor")
            Me.columnSelectedRowBackColor2 = MyBase.Columns("SelectedRowBackColor2")
            Me.columnValueForeColor = MyBase.Columns("ValueForeColor")
            Me.columnWaveformForeColor = MyBase.Columns("WaveformForeColor")
            Me.columnWaveformPositionIndicatorColor = MyBase.Columns("WaveformPositionIndicatorColor")
            Me.columnWaveformStartPointIndicatorColor = MyBase.Columns("WaveformStartPointIndicatorColor")
            Me.columnWaveformEndPointIndicatorColor = MyBase.Columns("WaveformEndPointIndicatorColor")
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Private Sub InitClass()
            Me.columnClockForeColor = New Global.System.Data.DataColumn("ClockForeColor", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnClockForeColor)
            Me.columnFormBackColor = New Global.System.Data.DataColumn("FormBackColor", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFormBackColor)
            Me.columnGradientButtonForeColor = New Global.System.Data.DataColumn("GradientButtonForeColor", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGradientButtonForeColor)
            Me.columnGradientBackColor = New Global.System.Data.DataColumn("GradientBackColor", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGradientBackColor)
            Me.columnGradientBackColor2 = New Global.System.Data.DataColumn("GradientBackColor2", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGradientBackColor2)
            Me.columnGridHeaderForeColor = New Global.System.Data.DataColumn("GridHeaderForeColor", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGridHeaderForeColor)
            Me.columnLabelForeColor = New Global.System.Data.DataColumn("LabelForeColor", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLabelForeColor)
            Me.columnLRMetersForeColor = New Global.System.Data.DataColumn("LRMetersForeColor", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLRMetersForeColor)
            Me.columnMediaRowForeColor = New Global.System.Data.DataColumn("MediaRowForeColor", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMediaRowForeColor)
            Me.columnPanelTitleForeColor = New Global.System.Data.DataColumn("PanelTitleForeColor", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPanelTitleForeColor)
            Me.columnPlayerFadeStopButtonForeColor = New Global.System.Data.DataColumn("PlayerFadeStopButtonForeColor", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPlayerFadeStopButtonForeColor)
            Me.columnPlayerNextSingerButtonForeColor = New Global.System.Data.DataColumn("PlayerNextSingerButtonForeColor", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPlayerNextSingerButtonForeColor)
            Me.columnPlayerNextButtonForeColor = New Global.System.Data.DataColumn("PlayerNextButtonForeColor", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPlayerNextButtonForeColor)
            Me.columnPlayerPlayButtonForeColor = New Global.System.Data.DataColumn("PlayerPlayButtonForeColor", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPlayerPlayButtonForeColor)
            Me.columnPlayerStopButtonForeColor = New Global.System.Data.DataColumn("PlayerStopButtonForeColor", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPlayerStopButtonForeColor)
            Me.columnPlayerTopButtonForeColor = New Global.System.Data.DataColumn("PlayerTopButtonForeColor", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPlayerTopButtonForeColor)
            Me.columnPlaylistRowForeColor = New Global.System.Data.DataColumn("PlaylistRowForeColor", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPlaylistRowForeColor)
            Me.columnRotationRowForeColor = New Global.System.Data.DataColumn("RotationRowForeColor", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRotationRowForeColor)
            Me.columnScrollBarBackColor = New Global.System.Data.DataColumn("ScrollBarBackColor", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnScrollBarBackColor)
            Me.columnSearchTextForeColor = New Global.System.Data.DataColumn("SearchTextForeColor", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSearchTextForeColor)
            Me.columnSelectedRowForeColor = New Global.System.Data.DataColumn("SelectedRowForeColor", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSelectedRowForeColor)
            Me.columnSelectedRowBackColor = New Global.System.Data.DataColumn("SelectedRowBackColor", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSelectedRowBackColor)
            Me.columnSelectedRowBackColor2 = New Global.System.Data.DataColumn("SelectedRowBackColor2", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSelectedRowBackColor2)
            Me.columnValueForeColor = New Global.System.Data.DataColumn("ValueForeColor", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValueForeColor)
            Me.columnWaveformForeColor = New Global.System.Data.DataColumn("WaveformForeColor", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWaveformForeColor)
            Me.columnWaveformPositionIndicatorColor = New Global.System.Data.DataColumn("WaveformPositionIndicatorColor", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWaveformPositionIndicatorColor)
            Me.columnWaveformStartPointIndicatorColor = New Global.System.Data.DataColumn("WaveformStartPointIndicatorColor", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWaveformStartPointIndicatorColor)
            Me.columnWaveformEndPointIndicatorColor = New Global.System.Data.DataColumn("WaveformEndPointIndicatorColor", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWaveformEndPointIndicatorColor)
            Me.columnClockForeColor.AllowDBNull = False
            Me.columnClockForeColor.DefaultValue = CType(0, Integer)
            Me.columnFormBackColor.AllowDBNull = False
            Me.columnFormBackColor.DefaultValue = CType(0, Integer)
            Me.columnGradientButtonForeColor.AllowDBNull = False
            Me.columnGradientButtonForeColor.DefaultValue = CType(0, Integer)
            Me.columnGradientBackColor.AllowDBNull = False
            Me.columnGradientBackColor.DefaultValue = CType(0, Integer)
            Me.columnGradientBackColor2.AllowDBNull = False
            Me.columnGradientBackColor2.DefaultValue = CType(0, Integer)
            Me.columnGridHeaderForeColor.AllowDBNull = False
            Me.columnGridHeaderForeColor.DefaultValue = CType(0, Integer)
            Me.columnLabelForeColor.AllowDBNull = False
            Me.columnLabelForeColor.DefaultValue = CType(0, Integer)
            Me.columnLRMetersForeColor.AllowDBNull = False
            Me.columnLRMetersForeColor.DefaultValue = CType(0, Integer)
            Me.columnMediaRowForeColor.AllowDBNull = False
            Me.columnMediaRowForeColor.DefaultValue = CType(0, Integer)
            Me.columnPanelTitleForeColor.AllowDBNull = False
            Me.columnPanelTitleForeColor.DefaultValue = CType(0, Integer)
            Me.columnPlayerFadeStopButtonForeColor.AllowDBNull = False
            Me.columnPlayerFadeStopButtonForeColor.DefaultValue = CType(0, Integer)
            Me.columnPlayerNextSingerButtonForeColor.AllowDBNull = False
            Me.columnPlayerNextSingerButtonForeColor.DefaultValue = CType(0, Integer)
            Me.columnPlayerNextButtonForeColor.AllowDBNull = False
            Me.columnPlayerNextButtonForeColor.DefaultValue = CType(0, Integer)
            Me.columnPlayerPlayButtonForeColor.AllowDBNull = False
            Me.columnPlayerPlayButtonForeColor.DefaultValue = CType(0, Integer)
            Me.columnPlayerStopButtonForeColor.AllowDBNull = False
            Me.columnPlayerStopButtonForeColor.DefaultValue = CType(0, Integer)
            Me.columnPlayerTopButtonForeColor.AllowDBNull = False
            Me.columnPlayerTopButtonForeColor.DefaultValue = CType(0, Integer)
            Me.columnPlaylistRowForeColor.AllowDBNull = False
            Me.columnPlaylistRowForeColor.DefaultValue = CType(0, Integer)
            Me.columnRotationRowForeColor.AllowDBNull = False
            Me.columnRotationRowForeColor.DefaultValue = CType(0, Integer)
            Me.columnScrollBarBackColor.AllowDBNull = False
            Me.columnScrollBarBackColor.DefaultValue = CType(0, Integer)
            Me.columnSearchTextForeColor.AllowDBNull = False
            Me.columnSearchTextForeColor.DefaultValue = CType(0, Integer)
            Me.columnSelectedRowForeColor.AllowDBNull = False
            Me.columnSelectedRowForeColor.DefaultValue = CType(0, Integer)
            Me.columnSelectedRowBackColor.AllowDBNull = False
            Me.columnSelectedRowBackColor.DefaultValue = CType(0, Integer)
            Me.columnSelectedRowBackColor2.AllowDBNull = False
            Me.columnSelectedRowBackColor2.DefaultValue = CType(0, Integer)
            Me.columnValueForeColor.AllowDBNull = False
            Me.columnValueForeColor.DefaultValue = CType(0, Integer)
            Me.columnWaveformForeColor.AllowDBNull = False
            Me.columnWaveformForeColor.DefaultValue = CType(0, Integer)
            Me.columnWaveformPositionIndicatorColor.AllowDBNull = False
            Me.columnWaveformPositionIndicatorColor.DefaultValue = CType(0, Integer)
            Me.columnWaveformStartPointIndicatorColor.AllowDBNull = False
            Me.columnWaveformStartPointIndicatorColor.DefaultValue = CType(0, Integer)
            Me.columnWaveformEndPointIndicatorColor.AllowDBNull = False
            Me.columnWaveformEndPointIndicatorColor.DefaultValue = CType(0, Integer)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function NewSkinsRow() As SkinsRow
            Return CType(Me.NewRow, SkinsRow)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New SkinsRow(builder)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(SkinsRow)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.SkinsRowChangedEvent) Is Nothing) Then
                RaiseEvent SkinsRowChanged(Me, New SkinsRowChangeEvent(CType(e.Row, SkinsRow), e.Action))
            End If
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.SkinsRowChangingEvent) Is Nothing) Then
                RaiseEvent SkinsRowChanging(Me, New SkinsRowChangeEvent(CType(e.Row, SkinsRow), e.Action))
            End If
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.SkinsRowDeletedEvent) Is Nothing) Then
                RaiseEvent SkinsRowDeleted(Me, New SkinsRowChangeEvent(CType(e.Row, SkinsRow), e.Action))
            End If
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.SkinsRowDeletingEvent) Is Nothing) Then
                RaiseEvent SkinsRowDeleting(Me, New SkinsRowChangeEvent(CType(e.Row, SkinsRow), e.Action))
            End If
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub RemoveSkinsRow(ByVal row As SkinsRow)
            Me.Rows.Remove(row)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As dsSkin = New dsSkin()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "SkinsDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current, Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0

                            Do While ((s1.Position <> s1.Length) _
                                        AndAlso (s1.ReadByte = s2.ReadByte))


                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If

                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close()
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close()
                    End If
                End Try
            End If
            xs.Add(dsSchema)
            Return type
        End Function
    End Class

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class SkinsRow
        Inherits Global.System.Data.DataRow

        Private tableSkins As SkinsDataTable

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableSkins = CType(Me.Table, SkinsDataTable)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property ClockForeColor() As Integer
            Get
                Return CType(Me(Me.tableSkins.ClockForeColorColumn), Integer)
            End Get
            Set
                Me(Me.tableSkins.ClockForeColorColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property FormBackColor() As Integer
            Get
                Return CType(Me(Me.tableSkins.FormBackColorColumn), Integer)
            End Get
            Set
                Me(Me.tableSkins.FormBackColorColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property GradientButtonForeColor() As Integer
            Get
                Return CType(Me(Me.tableSkins.GradientButtonForeColorColumn), Integer)
            End Get
            Set
                Me(Me.tableSkins.GradientButtonForeColorColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property GradientBackColor() As Integer
            Get
                Return CType(Me(Me.tableSkins.GradientBackColorColumn), Integer)
            End Get
            Set
                Me(Me.tableSkins.GradientBackColorColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property GradientBackColor2() As Integer
            Get
                Return CType(Me(Me.tableSkins.GradientBackColor2Column), Integer)
            End Get
            Set
                Me(Me.tableSkins.GradientBackColor2Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property GridHeaderForeColor() As Integer
            Get
                Return CType(Me(Me.tableSkins.GridHeaderForeColorColumn), Integer)
            End Get
            Set
                Me(Me.tableSkins.GridHeaderForeColorColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property LabelForeColor() As Integer
            Get
                Return CType(Me(Me.tableSkins.LabelForeColorColumn), Integer)
            End Get
            Set
                Me(Me.tableSkins.LabelForeColorColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property LRMetersForeColor() As Integer
            Get
                Return CType(Me(Me.tableSkins.LRMetersForeColorColumn), Integer)
            End Get
            Set
                Me(Me.tableSkins.LRMetersForeColorColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property MediaRowForeColor() As Integer
            Get
                Return CType(Me(Me.tableSkins.MediaRowForeColorColumn), Integer)
            End Get
            Set
                Me(Me.tableSkins.MediaRowForeColorColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property PanelTitleForeColor() As Integer
            Get
                Return CType(Me(Me.tableSkins.PanelTitleForeColorColumn), Integer)
            End Get
            Set
                Me(Me.tableSkins.PanelTitleForeColorColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property PlayerFadeStopButtonForeColor() As Integer
            Get
                Return CType(Me(Me.tableSkins.PlayerFadeStopButtonForeColorColumn), Integer)
            End Get
            Set
                Me(Me.tableSkins.PlayerFadeStopButtonForeColorColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property PlayerNextSingerButtonForeColor() As Integer
            Get
                Return CType(Me(Me.tableSkins.PlayerNextSingerButtonForeColorColumn), Integer)
            End Get
            Set
                Me(Me.tableSkins.PlayerNextSingerButtonForeColorColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property PlayerNextButtonForeColor() As Integer
            Get
                Return CType(Me(Me.tableSkins.PlayerNextButtonForeColorColumn), Integer)
            End Get
            Set
                Me(Me.tableSkins.PlayerNextButtonForeColorColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property PlayerPlayButtonForeColor() As Integer
            Get
                Return CType(Me(Me.tableSkins.PlayerPlayButtonForeColorColumn), Integer)
            End Get
            Set
                Me(Me.tableSkins.PlayerPlayButtonForeColorColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property PlayerStopButtonForeColor() As Integer
            Get
                Return CType(Me(Me.tableSkins.PlayerStopButtonForeColorColumn), Integer)
            End Get
            Set
                Me(Me.tableSkins.PlayerStopButtonForeColorColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property PlayerTopButtonForeColor() As Integer
            Get
                Return CType(Me(Me.tableSkins.PlayerTopButtonForeColorColumn), Integer)
            End Get
            Set
                Me(Me.tableSkins.PlayerTopButtonForeColorColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property PlaylistRowForeColor() As Integer
            Get
                Return CType(Me(Me.tableSkins.PlaylistRowForeColorColumn), Integer)
            End Get
            Set
                Me(Me.tableSkins.PlaylistRowForeColorColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property RotationRowForeColor() As Integer
            Get
                Return CType(Me(Me.tableSkins.RotationRowForeColorColumn), Integer)
            End Get
            Set
                Me(Me.tableSkins.RotationRowForeColorColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property ScrollBarBackColor() As Integer
            Get
                Return CType(Me(Me.tableSkins.ScrollBarBackColorColumn), Integer)
            End Get
            Set
                Me(Me.tableSkins.ScrollBarBackColorColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property SearchTextForeColor() As Integer
            Get
                Return CType(Me(Me.tableSkins.SearchTextForeColorColumn), Integer)
            End Get
            Set
                Me(Me.tableSkins.SearchTextForeColorColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property SelectedRowForeColor() As Integer
            Get
                Return CType(Me(Me.tableSkins.SelectedRowForeColorColumn), Integer)
            End Get
            Set
                Me(Me.tableSkins.SelectedRowForeColorColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property SelectedRowBackColor() As Integer
            Get
                Return CType(Me(Me.tableSkins.SelectedRowBackColorColumn), Integer)
            End Get
            Set
                Me(Me.tableSkins.SelectedRowBackColorColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property SelectedRowBackColor2() As Integer
            Get
                Return CType(Me(Me.tableSkins.SelectedRowBackColor2Column), Integer)
            End Get
            Set
                Me(Me.tableSkins.SelectedRowBackColor2Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property ValueForeColor() As Integer
            Get
                Return CType(Me(Me.tableSkins.ValueForeColorColumn), Integer)
            End Get
            Set
                Me(Me.tableSkins.ValueForeColorColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property WaveformForeColor() As Integer
            Get
                Return CType(Me(Me.tableSkins.WaveformForeColorColumn), Integer)
            End Get
            Set
                Me(Me.tableSkins.WaveformForeColorColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property WaveformPositionIndicatorColor() As Integer
            Get
                Return CType(Me(Me.tableSkins.WaveformPositionIndicatorColorColumn), Integer)
            End Get
            Set
                Me(Me.tableSkins.WaveformPositionIndicatorColorColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property WaveformStartPointIndicatorColor() As Integer
            Get
                Return CType(Me(Me.tableSkins.WaveformStartPointIndicatorColorColumn), Integer)
            End Get
            Set
                Me(Me.tableSkins.WaveformStartPointIndicatorColorColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property WaveformEndPointIndicatorColor() As Integer
            Get
                Return CType(Me(Me.tableSkins.WaveformEndPointIndicatorColorColumn), Integer)
            End Get
            Set
                Me(Me.tableSkins.WaveformEndPointIndicatorColorColumn) = value
            End Set
        End Property
    End Class

End Class
