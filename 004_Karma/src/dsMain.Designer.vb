Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data. Its name and the names of its tables and
'''columns are the element names of the XML files the program reads and writes.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("dsMain")>  _
Partial Public Class dsMain
    Inherits Global.System.Data.DataSet
    
    Private tabledtSingers As dtSingersDataTable
    
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    Public ReadOnly Property dtSingers() As dtSingersDataTable
        Get
            Return Me.tabledtSingers
        End Get
    End Property
    
    Private Sub InitClass()
        Me.DataSetName = "dsMain"
        Me.EnforceConstraints = true
        Me.tabledtSingers = New dtSingersDataTable()
        MyBase.Tables.Add(Me.tabledtSingers)
    End Sub
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable()>  _
    Partial Public Class dtSingersDataTable
        Inherits Global.System.Data.TypedTableBase(Of dtSingersRow)
        
        Private columnID As Global.System.Data.DataColumn
        
        Private columnSinger As Global.System.Data.DataColumn
        
        Private columnFirstName As Global.System.Data.DataColumn
        
        Private columnLastName As Global.System.Data.DataColumn
        
        Private columnEmail As Global.System.Data.DataColumn
        
        Private columnTrackHistory As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "dtSingers"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Public ReadOnly Property IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnID
            End Get
        End Property
        
        Public ReadOnly Property SingerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSinger
            End Get
        End Property
        
        Public ReadOnly Property FirstNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFirstName
            End Get
        End Property
        
        Public ReadOnly Property LastNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLastName
            End Get
        End Property
        
        Public ReadOnly Property EmailColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEmail
            End Get
        End Property
        
        Public ReadOnly Property TrackHistoryColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTrackHistory
            End Get
        End Property
        
        Public Default ReadOnly Property Item(ByVal index As Integer) As dtSingersRow
            Get
                Return CType(Me.Rows(index),dtSingersRow)
            End Get
        End Property
        
        Public Overloads Function AdddtSingersRow(ByVal Singer As String, ByVal FirstName As String, ByVal LastName As String, ByVal Email As String, ByVal TrackHistory As Boolean) As dtSingersRow
            Dim rowdtSingersRow As dtSingersRow = CType(Me.NewRow,dtSingersRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, Singer, FirstName, LastName, Email, TrackHistory}
            rowdtSingersRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowdtSingersRow)
            Return rowdtSingersRow
        End Function
        
        Public Function FindBySinger(ByVal Singer As String) As dtSingersRow
            Return CType(Me.Rows.Find(New Object() {Singer}),dtSingersRow)
        End Function
        
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As dtSingersDataTable = CType(MyBase.Clone,dtSingersDataTable)
            cln.InitVars
            Return cln
        End Function
        
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New dtSingersDataTable()
        End Function
        
        Friend Sub InitVars()
            Me.columnID = MyBase.Columns("ID")
            Me.columnSinger = MyBase.Columns("Singer")
            Me.columnFirstName = MyBase.Columns("FirstName")
            Me.columnLastName = MyBase.Columns("LastName")
            Me.columnEmail = MyBase.Columns("Email")
            Me.columnTrackHistory = MyBase.Columns("TrackHistory")
        End Sub
        
        Private Sub InitClass()
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            Me.columnSinger = New Global.System.Data.DataColumn("Singer", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSinger)
            Me.columnFirstName = New Global.System.Data.DataColumn("FirstName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFirstName)
            Me.columnLastName = New Global.System.Data.DataColumn("LastName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastName)
            Me.columnEmail = New Global.System.Data.DataColumn("Email", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmail)
            Me.columnTrackHistory = New Global.System.Data.DataColumn("TrackHistory", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTrackHistory)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnSinger}, true))
            Me.columnID.AutoIncrement = true
            Me.columnID.AutoIncrementSeed = 1
            Me.columnSinger.AllowDBNull = false
            Me.columnSinger.Unique = true
        End Sub
        
        Public Function NewdtSingersRow() As dtSingersRow
            Return CType(Me.NewRow,dtSingersRow)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New dtSingersRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(dtSingersRow)
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class dtSingersRow
        Inherits Global.System.Data.DataRow
        
        Private tabledtSingers As dtSingersDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabledtSingers = CType(Me.Table,dtSingersDataTable)
        End Sub
        
        Public Property ID() As Integer
            Get
                Return CType(Me(Me.tabledtSingers.IDColumn),Integer)
            End Get
            Set
                Me(Me.tabledtSingers.IDColumn) = value
            End Set
        End Property
        
        Public Property Singer() As String
            Get
                Return CType(Me(Me.tabledtSingers.SingerColumn),String)
            End Get
            Set
                Me(Me.tabledtSingers.SingerColumn) = value
            End Set
        End Property
        
        Public Property FirstName() As String
            Get
                Return CType(Me(Me.tabledtSingers.FirstNameColumn),String)
            End Get
            Set
                Me(Me.tabledtSingers.FirstNameColumn) = value
            End Set
        End Property
        
        Public Property LastName() As String
            Get
                Return CType(Me(Me.tabledtSingers.LastNameColumn),String)
            End Get
            Set
                Me(Me.tabledtSingers.LastNameColumn) = value
            End Set
        End Property
        
        Public Property Email() As String
            Get
                Return CType(Me(Me.tabledtSingers.EmailColumn),String)
            End Get
            Set
                Me(Me.tabledtSingers.EmailColumn) = value
            End Set
        End Property
        
        Public Property TrackHistory() As Boolean
            Get
                Return CType(Me(Me.tabledtSingers.TrackHistoryColumn),Boolean)
            End Get
            Set
                Me(Me.tabledtSingers.TrackHistoryColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
