Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data. Its name and the names of its tables and
'''columns are the element names of the XML files the program reads and writes.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("dsSingerHistory")>  _
Partial Public Class dsSingerHistory
    Inherits Global.System.Data.DataSet
    
    Private tabledtSingerHistory As dtSingerHistoryDataTable
    
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    Public ReadOnly Property dtSingerHistory() As dtSingerHistoryDataTable
        Get
            Return Me.tabledtSingerHistory
        End Get
    End Property
    
    Private Sub InitClass()
        Me.DataSetName = "dsSingerHistory"
        Me.EnforceConstraints = true
        Me.tabledtSingerHistory = New dtSingerHistoryDataTable()
        MyBase.Tables.Add(Me.tabledtSingerHistory)
    End Sub
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable()>  _
    Partial Public Class dtSingerHistoryDataTable
        Inherits Global.System.Data.TypedTableBase(Of dtSingerHistoryRow)
        
        Private columnCount As Global.System.Data.DataColumn
        
        Private columnDateTimeSang As Global.System.Data.DataColumn
        
        Private columnTitle As Global.System.Data.DataColumn
        
        Private columnArtist As Global.System.Data.DataColumn
        
        Private columnDiscID As Global.System.Data.DataColumn
        
        Private columnPitch As Global.System.Data.DataColumn
        
        Private columnPath As Global.System.Data.DataColumn
        
        Private columnTempo As Global.System.Data.DataColumn
        
        Private columnStartPoint As Global.System.Data.DataColumn
        
        Private columnEndPoint As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "dtSingerHistory"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Public ReadOnly Property CountColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCount
            End Get
        End Property
        
        Public ReadOnly Property DateTimeSangColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDateTimeSang
            End Get
        End Property
        
        Public ReadOnly Property TitleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTitle
            End Get
        End Property
        
        Public ReadOnly Property ArtistColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnArtist
            End Get
        End Property
        
        Public ReadOnly Property DiscIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDiscID
            End Get
        End Property
        
        Public ReadOnly Property PitchColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPitch
            End Get
        End Property
        
        Public ReadOnly Property PathColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPath
            End Get
        End Property
        
        Public ReadOnly Property TempoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTempo
            End Get
        End Property
        
        Public ReadOnly Property StartPointColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStartPoint
            End Get
        End Property
        
        Public ReadOnly Property EndPointColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEndPoint
            End Get
        End Property
        
        Public Default ReadOnly Property Item(ByVal index As Integer) As dtSingerHistoryRow
            Get
                Return CType(Me.Rows(index),dtSingerHistoryRow)
            End Get
        End Property
        
        Public Overloads Function AdddtSingerHistoryRow(ByVal Count As Integer, ByVal DateTimeSang As Date, ByVal Title As String, ByVal Artist As String, ByVal DiscID As String, ByVal Pitch As Single, ByVal Path As String, ByVal Tempo As Single, ByVal StartPoint As Double, ByVal EndPoint As Double) As dtSingerHistoryRow
            Dim rowdtSingerHistoryRow As dtSingerHistoryRow = CType(Me.NewRow,dtSingerHistoryRow)
            Dim columnValuesArray() As Object = New Object() {Count, DateTimeSang, Title, Artist, DiscID, Pitch, Path, Tempo, StartPoint, EndPoint}
            rowdtSingerHistoryRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowdtSingerHistoryRow)
            Return rowdtSingerHistoryRow
        End Function
        
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As dtSingerHistoryDataTable = CType(MyBase.Clone,dtSingerHistoryDataTable)
            cln.InitVars
            Return cln
        End Function
        
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New dtSingerHistoryDataTable()
        End Function
        
        Friend Sub InitVars()
            Me.columnCount = MyBase.Columns("Count")
            Me.columnDateTimeSang = MyBase.Columns("DateTimeSang")
            Me.columnTitle = MyBase.Columns("Title")
            Me.columnArtist = MyBase.Columns("Artist")
            Me.columnDiscID = MyBase.Columns("DiscID")
            Me.columnPitch = MyBase.Columns("Pitch")
            Me.columnPath = MyBase.Columns("Path")
            Me.columnTempo = MyBase.Columns("Tempo")
            Me.columnStartPoint = MyBase.Columns("StartPoint")
            Me.columnEndPoint = MyBase.Columns("EndPoint")
        End Sub
        
        Private Sub InitClass()
            Me.columnCount = New Global.System.Data.DataColumn("Count", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCount)
            Me.columnDateTimeSang = New Global.System.Data.DataColumn("DateTimeSang", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDateTimeSang)
            Me.columnTitle = New Global.System.Data.DataColumn("Title", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTitle)
            Me.columnArtist = New Global.System.Data.DataColumn("Artist", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnArtist)
            Me.columnDiscID = New Global.System.Data.DataColumn("DiscID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDiscID)
            Me.columnPitch = New Global.System.Data.DataColumn("Pitch", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPitch)
            Me.columnPath = New Global.System.Data.DataColumn("Path", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPath)
            Me.columnTempo = New Global.System.Data.DataColumn("Tempo", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTempo)
            Me.columnStartPoint = New Global.System.Data.DataColumn("StartPoint", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStartPoint)
            Me.columnEndPoint = New Global.System.Data.DataColumn("EndPoint", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEndPoint)
        End Sub
        
        Public Function NewdtSingerHistoryRow() As dtSingerHistoryRow
            Return CType(Me.NewRow,dtSingerHistoryRow)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New dtSingerHistoryRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(dtSingerHistoryRow)
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class dtSingerHistoryRow
        Inherits Global.System.Data.DataRow
        
        Private tabledtSingerHistory As dtSingerHistoryDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabledtSingerHistory = CType(Me.Table,dtSingerHistoryDataTable)
        End Sub
        
        Public Property Count() As Integer
            Get
                Return CType(Me(Me.tabledtSingerHistory.CountColumn),Integer)
            End Get
            Set
                Me(Me.tabledtSingerHistory.CountColumn) = value
            End Set
        End Property
        
        Public Property DateTimeSang() As Date
            Get
                Return CType(Me(Me.tabledtSingerHistory.DateTimeSangColumn),Date)
            End Get
            Set
                Me(Me.tabledtSingerHistory.DateTimeSangColumn) = value
            End Set
        End Property
        
        Public Property Title() As String
            Get
                Return CType(Me(Me.tabledtSingerHistory.TitleColumn),String)
            End Get
            Set
                Me(Me.tabledtSingerHistory.TitleColumn) = value
            End Set
        End Property
        
        Public Property Artist() As String
            Get
                Return CType(Me(Me.tabledtSingerHistory.ArtistColumn),String)
            End Get
            Set
                Me(Me.tabledtSingerHistory.ArtistColumn) = value
            End Set
        End Property
        
        Public Property DiscID() As String
            Get
                Return CType(Me(Me.tabledtSingerHistory.DiscIDColumn),String)
            End Get
            Set
                Me(Me.tabledtSingerHistory.DiscIDColumn) = value
            End Set
        End Property
        
        Public Property Pitch() As Single
            Get
                Return CType(Me(Me.tabledtSingerHistory.PitchColumn),Single)
            End Get
            Set
                Me(Me.tabledtSingerHistory.PitchColumn) = value
            End Set
        End Property
        
        Public Property Path() As String
            Get
                Return CType(Me(Me.tabledtSingerHistory.PathColumn),String)
            End Get
            Set
                Me(Me.tabledtSingerHistory.PathColumn) = value
            End Set
        End Property
        
        Public Property Tempo() As Single
            Get
                Return CType(Me(Me.tabledtSingerHistory.TempoColumn),Single)
            End Get
            Set
                Me(Me.tabledtSingerHistory.TempoColumn) = value
            End Set
        End Property
        
        Public Property StartPoint() As Double
            Get
                Return CType(Me(Me.tabledtSingerHistory.StartPointColumn),Double)
            End Get
            Set
                Me(Me.tabledtSingerHistory.StartPointColumn) = value
            End Set
        End Property
        
        Public Property EndPoint() As Double
            Get
                Return CType(Me(Me.tabledtSingerHistory.EndPointColumn),Double)
            End Get
            Set
                Me(Me.tabledtSingerHistory.EndPointColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
