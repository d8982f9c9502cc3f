Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data. Its name and the names of its tables and
'''columns are the element names of the XML files the program reads and writes.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("dsSingerList")>  _
Partial Public Class dsSingerList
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
        Me.DataSetName = "dsSingerList"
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
        
        Private columnSinger As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "dtSingers"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Public ReadOnly Property SingerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSinger
            End Get
        End Property
        
        Public Default ReadOnly Property Item(ByVal index As Integer) As dtSingersRow
            Get
                Return CType(Me.Rows(index),dtSingersRow)
            End Get
        End Property
        
        Public Overloads Function AdddtSingersRow(ByVal Singer As String) As dtSingersRow
            Dim rowdtSingersRow As dtSingersRow = CType(Me.NewRow,dtSingersRow)
            Dim columnValuesArray() As Object = New Object() {Singer}
            rowdtSingersRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowdtSingersRow)
            Return rowdtSingersRow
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
            Me.columnSinger = MyBase.Columns("Singer")
        End Sub
        
        Private Sub InitClass()
            Me.columnSinger = New Global.System.Data.DataColumn("Singer", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSinger)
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
        
        Public Property Singer() As String
            Get
                Return CType(Me(Me.tabledtSingers.SingerColumn),String)
            End Get
            Set
                Me(Me.tabledtSingers.SingerColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
