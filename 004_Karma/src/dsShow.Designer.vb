Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data. Its name and the names of its tables and
'''columns are the element names of the XML files the program reads and writes.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("dsShow")>  _
Partial Public Class dsShow
    Inherits Global.System.Data.DataSet
    
    Private tabledtPlayList As dtPlayListDataTable
    
    Private tabledtRotation As dtRotationDataTable
    
    Private tabledtNowPlaying As dtNowPlayingDataTable
    
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    Public ReadOnly Property dtPlayList() As dtPlayListDataTable
        Get
            Return Me.tabledtPlayList
        End Get
    End Property
    
    Public ReadOnly Property dtRotation() As dtRotationDataTable
        Get
            Return Me.tabledtRotation
        End Get
    End Property
    
    Public ReadOnly Property dtNowPlaying() As dtNowPlayingDataTable
        Get
            Return Me.tabledtNowPlaying
        End Get
    End Property
    
    Private Sub InitClass()
        Me.DataSetName = "dsShow"
        Me.EnforceConstraints = true
        Me.tabledtPlayList = New dtPlayListDataTable()
        MyBase.Tables.Add(Me.tabledtPlayList)
        Me.tabledtRotation = New dtRotationDataTable()
        MyBase.Tables.Add(Me.tabledtRotation)
        Me.tabledtNowPlaying = New dtNowPlayingDataTable()
        MyBase.Tables.Add(Me.tabledtNowPlaying)
    End Sub
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable()>  _
    Partial Public Class dtPlayListDataTable
        Inherits Global.System.Data.TypedTableBase(Of dtPlayListRow)
        
        Private columnPlace As Global.System.Data.DataColumn
        
        Private columnSinger As Global.System.Data.DataColumn
        
        Private columnPath As Global.System.Data.DataColumn
        
        Private columnTitle As Global.System.Data.DataColumn
        
        Private columnArtist As Global.System.Data.DataColumn
        
        Private columnDiscID As Global.System.Data.DataColumn
        
        Private columnTime As Global.System.Data.DataColumn
        
        Private columnTimeMS As Global.System.Data.DataColumn
        
        Private columnAP As Global.System.Data.DataColumn
        
        Private columnPitch As Global.System.Data.DataColumn
        
        Private columnTempo As Global.System.Data.DataColumn
        
        Private columnStartPoint As Global.System.Data.DataColumn
        
        Private columnEndPoint As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "dtPlayList"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Public ReadOnly Property PlaceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPlace
            End Get
        End Property
        
        Public ReadOnly Property SingerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSinger
            End Get
        End Property
        
        Public ReadOnly Property PathColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPath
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
        
        Public ReadOnly Property TimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTime
            End Get
        End Property
        
        Public ReadOnly Property TimeMSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTimeMS
            End Get
        End Property
        
        Public ReadOnly Property APColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAP
            End Get
        End Property
        
        Public ReadOnly Property PitchColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPitch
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
        
        Public Default ReadOnly Property Item(ByVal index As Integer) As dtPlayListRow
            Get
                Return CType(Me.Rows(index),dtPlayListRow)
            End Get
        End Property
        
        Public Overloads Function AdddtPlayListRow(ByVal Place As Double, ByVal Singer As String, ByVal Path As String, ByVal Title As String, ByVal Artist As String, ByVal DiscID As String, ByVal Time As Double, ByVal TimeMS As String, ByVal AP As Boolean, ByVal Pitch As Single, ByVal Tempo As Single, ByVal StartPoint As Double, ByVal EndPoint As Double) As dtPlayListRow
            Dim rowdtPlayListRow As dtPlayListRow = CType(Me.NewRow,dtPlayListRow)
            Dim columnValuesArray() As Object = New Object() {Place, Singer, Path, Title, Artist, DiscID, Time, TimeMS, AP, Pitch, Tempo, StartPoint, EndPoint}
            rowdtPlayListRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowdtPlayListRow)
            Return rowdtPlayListRow
        End Function
        
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As dtPlayListDataTable = CType(MyBase.Clone,dtPlayListDataTable)
            cln.InitVars
            Return cln
        End Function
        
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New dtPlayListDataTable()
        End Function
        
        Friend Sub InitVars()
            Me.columnPlace = MyBase.Columns("Place")
            Me.columnSinger = MyBase.Columns("Singer")
            Me.columnPath = MyBase.Columns("Path")
            Me.columnTitle = MyBase.Columns("Title")
            Me.columnArtist = MyBase.Columns("Artist")
            Me.columnDiscID = MyBase.Columns("DiscID")
            Me.columnTime = MyBase.Columns("Time")
            Me.columnTimeMS = MyBase.Columns("TimeMS")
            Me.columnAP = MyBase.Columns("AP")
            Me.columnPitch = MyBase.Columns("Pitch")
            Me.columnTempo = MyBase.Columns("Tempo")
            Me.columnStartPoint = MyBase.Columns("StartPoint")
            Me.columnEndPoint = MyBase.Columns("EndPoint")
        End Sub
        
        Private Sub InitClass()
            Me.columnPlace = New Global.System.Data.DataColumn("Place", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPlace)
            Me.columnSinger = New Global.System.Data.DataColumn("Singer", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSinger)
            Me.columnPath = New Global.System.Data.DataColumn("Path", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPath)
            Me.columnTitle = New Global.System.Data.DataColumn("Title", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTitle)
            Me.columnArtist = New Global.System.Data.DataColumn("Artist", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnArtist)
            Me.columnDiscID = New Global.System.Data.DataColumn("DiscID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDiscID)
            Me.columnTime = New Global.System.Data.DataColumn("Time", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTime)
            Me.columnTimeMS = New Global.System.Data.DataColumn("TimeMS", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTimeMS)
            Me.columnAP = New Global.System.Data.DataColumn("AP", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAP)
            Me.columnPitch = New Global.System.Data.DataColumn("Pitch", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPitch)
            Me.columnTempo = New Global.System.Data.DataColumn("Tempo", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTempo)
            Me.columnStartPoint = New Global.System.Data.DataColumn("StartPoint", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStartPoint)
            Me.columnEndPoint = New Global.System.Data.DataColumn("EndPoint", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEndPoint)
        End Sub
        
        Public Function NewdtPlayListRow() As dtPlayListRow
            Return CType(Me.NewRow,dtPlayListRow)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New dtPlayListRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(dtPlayListRow)
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class dtPlayListRow
        Inherits Global.System.Data.DataRow
        
        Private tabledtPlayList As dtPlayListDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabledtPlayList = CType(Me.Table,dtPlayListDataTable)
        End Sub
        
        Public Property Place() As Double
            Get
                Return CType(Me(Me.tabledtPlayList.PlaceColumn),Double)
            End Get
            Set
                Me(Me.tabledtPlayList.PlaceColumn) = value
            End Set
        End Property
        
        Public Property Singer() As String
            Get
                Return CType(Me(Me.tabledtPlayList.SingerColumn),String)
            End Get
            Set
                Me(Me.tabledtPlayList.SingerColumn) = value
            End Set
        End Property
        
        Public Property Path() As String
            Get
                Return CType(Me(Me.tabledtPlayList.PathColumn),String)
            End Get
            Set
                Me(Me.tabledtPlayList.PathColumn) = value
            End Set
        End Property
        
        Public Property Title() As String
            Get
                Return CType(Me(Me.tabledtPlayList.TitleColumn),String)
            End Get
            Set
                Me(Me.tabledtPlayList.TitleColumn) = value
            End Set
        End Property
        
        Public Property Artist() As String
            Get
                Return CType(Me(Me.tabledtPlayList.ArtistColumn),String)
            End Get
            Set
                Me(Me.tabledtPlayList.ArtistColumn) = value
            End Set
        End Property
        
        Public Property DiscID() As String
            Get
                Return CType(Me(Me.tabledtPlayList.DiscIDColumn),String)
            End Get
            Set
                Me(Me.tabledtPlayList.DiscIDColumn) = value
            End Set
        End Property
        
        Public Property Time() As Double
            Get
                Return CType(Me(Me.tabledtPlayList.TimeColumn),Double)
            End Get
            Set
                Me(Me.tabledtPlayList.TimeColumn) = value
            End Set
        End Property
        
        Public Property TimeMS() As String
            Get
                Return CType(Me(Me.tabledtPlayList.TimeMSColumn),String)
            End Get
            Set
                Me(Me.tabledtPlayList.TimeMSColumn) = value
            End Set
        End Property
        
        Public Property AP() As Boolean
            Get
                Return CType(Me(Me.tabledtPlayList.APColumn),Boolean)
            End Get
            Set
                Me(Me.tabledtPlayList.APColumn) = value
            End Set
        End Property
        
        Public Property Pitch() As Single
            Get
                Return CType(Me(Me.tabledtPlayList.PitchColumn),Single)
            End Get
            Set
                Me(Me.tabledtPlayList.PitchColumn) = value
            End Set
        End Property
        
        Public Property Tempo() As Single
            Get
                Return CType(Me(Me.tabledtPlayList.TempoColumn),Single)
            End Get
            Set
                Me(Me.tabledtPlayList.TempoColumn) = value
            End Set
        End Property
        
        Public Property StartPoint() As Double
            Get
                Return CType(Me(Me.tabledtPlayList.StartPointColumn),Double)
            End Get
            Set
                Me(Me.tabledtPlayList.StartPointColumn) = value
            End Set
        End Property
        
        Public Property EndPoint() As Double
            Get
                Return CType(Me(Me.tabledtPlayList.EndPointColumn),Double)
            End Get
            Set
                Me(Me.tabledtPlayList.EndPointColumn) = value
            End Set
        End Property
        
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable()>  _
    Partial Public Class dtRotationDataTable
        Inherits Global.System.Data.TypedTableBase(Of dtRotationRow)
        
        Private columnPlace As Global.System.Data.DataColumn
        
        Private columnSinger As Global.System.Data.DataColumn
        
        Private columnQty As Global.System.Data.DataColumn
        
        Private columnSang As Global.System.Data.DataColumn
        
        Private columnUpNext As Global.System.Data.DataColumn
        
        Private columnStatus As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "dtRotation"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Public ReadOnly Property PlaceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPlace
            End Get
        End Property
        
        Public ReadOnly Property SingerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSinger
            End Get
        End Property
        
        Public ReadOnly Property QtyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnQty
            End Get
        End Property
        
        Public ReadOnly Property SangColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSang
            End Get
        End Property
        
        Public ReadOnly Property UpNextColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUpNext
            End Get
        End Property
        
        Public ReadOnly Property StatusColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStatus
            End Get
        End Property
        
        Public Default ReadOnly Property Item(ByVal index As Integer) As dtRotationRow
            Get
                Return CType(Me.Rows(index),dtRotationRow)
            End Get
        End Property
        
        Public Overloads Function AdddtRotationRow(ByVal Place As Double, ByVal Singer As String, ByVal Qty As Integer, ByVal Sang As Integer, ByVal UpNext As Boolean, ByVal Status As String) As dtRotationRow
            Dim rowdtRotationRow As dtRotationRow = CType(Me.NewRow,dtRotationRow)
            Dim columnValuesArray() As Object = New Object() {Place, Singer, Qty, Sang, UpNext, Status}
            rowdtRotationRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowdtRotationRow)
            Return rowdtRotationRow
        End Function
        
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As dtRotationDataTable = CType(MyBase.Clone,dtRotationDataTable)
            cln.InitVars
            Return cln
        End Function
        
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New dtRotationDataTable()
        End Function
        
        Friend Sub InitVars()
            Me.columnPlace = MyBase.Columns("Place")
            Me.columnSinger = MyBase.Columns("Singer")
            Me.columnQty = MyBase.Columns("Qty")
            Me.columnSang = MyBase.Columns("Sang")
            Me.columnUpNext = MyBase.Columns("UpNext")
            Me.columnStatus = MyBase.Columns("Status")
        End Sub
        
        Private Sub InitClass()
            Me.columnPlace = New Global.System.Data.DataColumn("Place", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPlace)
            Me.columnSinger = New Global.System.Data.DataColumn("Singer", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSinger)
            Me.columnQty = New Global.System.Data.DataColumn("Qty", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQty)
            Me.columnSang = New Global.System.Data.DataColumn("Sang", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSang)
            Me.columnUpNext = New Global.System.Data.DataColumn("UpNext", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUpNext)
            Me.columnStatus = New Global.System.Data.DataColumn("Status", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStatus)
        End Sub
        
        Public Function NewdtRotationRow() As dtRotationRow
            Return CType(Me.NewRow,dtRotationRow)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New dtRotationRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(dtRotationRow)
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class dtRotationRow
        Inherits Global.System.Data.DataRow
        
        Private tabledtRotation As dtRotationDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabledtRotation = CType(Me.Table,dtRotationDataTable)
        End Sub
        
        Public Property Place() As Double
            Get
                Return CType(Me(Me.tabledtRotation.PlaceColumn),Double)
            End Get
            Set
                Me(Me.tabledtRotation.PlaceColumn) = value
            End Set
        End Property
        
        Public Property Singer() As String
            Get
                Return CType(Me(Me.tabledtRotation.SingerColumn),String)
            End Get
            Set
                Me(Me.tabledtRotation.SingerColumn) = value
            End Set
        End Property
        
        Public Property Qty() As Integer
            Get
                Return CType(Me(Me.tabledtRotation.QtyColumn),Integer)
            End Get
            Set
                Me(Me.tabledtRotation.QtyColumn) = value
            End Set
        End Property
        
        Public Property Sang() As Integer
            Get
                Return CType(Me(Me.tabledtRotation.SangColumn),Integer)
            End Get
            Set
                Me(Me.tabledtRotation.SangColumn) = value
            End Set
        End Property
        
        Public Property UpNext() As Boolean
            Get
                Return CType(Me(Me.tabledtRotation.UpNextColumn),Boolean)
            End Get
            Set
                Me(Me.tabledtRotation.UpNextColumn) = value
            End Set
        End Property
        
        Public Property Status() As String
            Get
                Return CType(Me(Me.tabledtRotation.StatusColumn),String)
            End Get
            Set
                Me(Me.tabledtRotation.StatusColumn) = value
            End Set
        End Property
        
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable()>  _
    Partial Public Class dtNowPlayingDataTable
        Inherits Global.System.Data.TypedTableBase(Of dtNowPlayingRow)
        
        Private columnSinger As Global.System.Data.DataColumn
        
        Private columnPath As Global.System.Data.DataColumn
        
        Private columnTitle As Global.System.Data.DataColumn
        
        Private columnArtist As Global.System.Data.DataColumn
        
        Private columnDiscID As Global.System.Data.DataColumn
        
        Private columnTime As Global.System.Data.DataColumn
        
        Private columnTimeMS As Global.System.Data.DataColumn
        
        Private columnPitch As Global.System.Data.DataColumn
        
        Private columnTempo As Global.System.Data.DataColumn
        
        Private columnStartPoint As Global.System.Data.DataColumn
        
        Private columnEndPoint As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "dtNowPlaying"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Public ReadOnly Property SingerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSinger
            End Get
        End Property
        
        Public ReadOnly Property PathColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPath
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
        
        Public ReadOnly Property TimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTime
            End Get
        End Property
        
        Public ReadOnly Property TimeMSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTimeMS
            End Get
        End Property
        
        Public ReadOnly Property PitchColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPitch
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
        
        Public Default ReadOnly Property Item(ByVal index As Integer) As dtNowPlayingRow
            Get
                Return CType(Me.Rows(index),dtNowPlayingRow)
            End Get
        End Property
        
        Public Overloads Function AdddtNowPlayingRow(ByVal Singer As String, ByVal Path As String, ByVal Title As String, ByVal Artist As String, ByVal DiscID As String, ByVal Time As Double, ByVal TimeMS As String, ByVal Pitch As Single, ByVal Tempo As Single, ByVal StartPoint As Double, ByVal EndPoint As Double) As dtNowPlayingRow
            Dim rowdtNowPlayingRow As dtNowPlayingRow = CType(Me.NewRow,dtNowPlayingRow)
            Dim columnValuesArray() As Object = New Object() {Singer, Path, Title, Artist, DiscID, Time, TimeMS, Pitch, Tempo, StartPoint, EndPoint}
            rowdtNowPlayingRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowdtNowPlayingRow)
            Return rowdtNowPlayingRow
        End Function
        
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As dtNowPlayingDataTable = CType(MyBase.Clone,dtNowPlayingDataTable)
            cln.InitVars
            Return cln
        End Function
        
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New dtNowPlayingDataTable()
        End Function
        
        Friend Sub InitVars()
            Me.columnSinger = MyBase.Columns("Singer")
            Me.columnPath = MyBase.Columns("Path")
            Me.columnTitle = MyBase.Columns("Title")
            Me.columnArtist = MyBase.Columns("Artist")
            Me.columnDiscID = MyBase.Columns("DiscID")
            Me.columnTime = MyBase.Columns("Time")
            Me.columnTimeMS = MyBase.Columns("TimeMS")
            Me.columnPitch = MyBase.Columns("Pitch")
            Me.columnTempo = MyBase.Columns("Tempo")
            Me.columnStartPoint = MyBase.Columns("StartPoint")
            Me.columnEndPoint = MyBase.Columns("EndPoint")
        End Sub
        
        Private Sub InitClass()
            Me.columnSinger = New Global.System.Data.DataColumn("Singer", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSinger)
            Me.columnPath = New Global.System.Data.DataColumn("Path", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPath)
            Me.columnTitle = New Global.System.Data.DataColumn("Title", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTitle)
            Me.columnArtist = New Global.System.Data.DataColumn("Artist", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnArtist)
            Me.columnDiscID = New Global.System.Data.DataColumn("DiscID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDiscID)
            Me.columnTime = New Global.System.Data.DataColumn("Time", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTime)
            Me.columnTimeMS = New Global.System.Data.DataColumn("TimeMS", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTimeMS)
            Me.columnPitch = New Global.System.Data.DataColumn("Pitch", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPitch)
            Me.columnTempo = New Global.System.Data.DataColumn("Tempo", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTempo)
            Me.columnStartPoint = New Global.System.Data.DataColumn("StartPoint", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStartPoint)
            Me.columnEndPoint = New Global.System.Data.DataColumn("EndPoint", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEndPoint)
        End Sub
        
        Public Function NewdtNowPlayingRow() As dtNowPlayingRow
            Return CType(Me.NewRow,dtNowPlayingRow)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New dtNowPlayingRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(dtNowPlayingRow)
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class dtNowPlayingRow
        Inherits Global.System.Data.DataRow
        
        Private tabledtNowPlaying As dtNowPlayingDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabledtNowPlaying = CType(Me.Table,dtNowPlayingDataTable)
        End Sub
        
        Public Property Singer() As String
            Get
                Return CType(Me(Me.tabledtNowPlaying.SingerColumn),String)
            End Get
            Set
                Me(Me.tabledtNowPlaying.SingerColumn) = value
            End Set
        End Property
        
        Public Property Path() As String
            Get
                Return CType(Me(Me.tabledtNowPlaying.PathColumn),String)
            End Get
            Set
                Me(Me.tabledtNowPlaying.PathColumn) = value
            End Set
        End Property
        
        Public Property Title() As String
            Get
                Return CType(Me(Me.tabledtNowPlaying.TitleColumn),String)
            End Get
            Set
                Me(Me.tabledtNowPlaying.TitleColumn) = value
            End Set
        End Property
        
        Public Property Artist() As String
            Get
                Return CType(Me(Me.tabledtNowPlaying.ArtistColumn),String)
            End Get
            Set
                Me(Me.tabledtNowPlaying.ArtistColumn) = value
            End Set
        End Property
        
        Public Property DiscID() As String
            Get
                Return CType(Me(Me.tabledtNowPlaying.DiscIDColumn),String)
            End Get
            Set
                Me(Me.tabledtNowPlaying.DiscIDColumn) = value
            End Set
        End Property
        
        Public Property Time() As Double
            Get
                Return CType(Me(Me.tabledtNowPlaying.TimeColumn),Double)
            End Get
            Set
                Me(Me.tabledtNowPlaying.TimeColumn) = value
            End Set
        End Property
        
        Public Property TimeMS() As String
            Get
                Return CType(Me(Me.tabledtNowPlaying.TimeMSColumn),String)
            End Get
            Set
                Me(Me.tabledtNowPlaying.TimeMSColumn) = value
            End Set
        End Property
        
        Public Property Pitch() As Single
            Get
                Return CType(Me(Me.tabledtNowPlaying.PitchColumn),Single)
            End Get
            Set
                Me(Me.tabledtNowPlaying.PitchColumn) = value
            End Set
        End Property
        
        Public Property Tempo() As Single
            Get
                Return CType(Me(Me.tabledtNowPlaying.TempoColumn),Single)
            End Get
            Set
                Me(Me.tabledtNowPlaying.TempoColumn) = value
            End Set
        End Property
        
        Public Property StartPoint() As Double
            Get
                Return CType(Me(Me.tabledtNowPlaying.StartPointColumn),Double)
            End Get
            Set
                Me(Me.tabledtNowPlaying.StartPointColumn) = value
            End Set
        End Property
        
        Public Property EndPoint() As Double
            Get
                Return CType(Me(Me.tabledtNowPlaying.EndPointColumn),Double)
            End Get
            Set
                Me(Me.tabledtNowPlaying.EndPointColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
