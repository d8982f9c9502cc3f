Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data. Its name and the names of its tables and
'''columns are the element names of the XML files the program reads and writes.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("dsMedia")>  _
Partial Public Class dsMedia
    Inherits Global.System.Data.DataSet
    
    Private tableMediaCategories As MediaCategoriesDataTable
    
    Private tableMediaFolders As MediaFoldersDataTable
    
    Private tableMedia As MediaDataTable
    
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    Public ReadOnly Property MediaCategories() As MediaCategoriesDataTable
        Get
            Return Me.tableMediaCategories
        End Get
    End Property
    
    Public ReadOnly Property MediaFolders() As MediaFoldersDataTable
        Get
            Return Me.tableMediaFolders
        End Get
    End Property
    
    Public ReadOnly Property Media() As MediaDataTable
        Get
            Return Me.tableMedia
        End Get
    End Property
    
    Private Sub InitClass()
        Me.DataSetName = "dsMedia"
        Me.EnforceConstraints = true
        Me.tableMediaCategories = New MediaCategoriesDataTable()
        MyBase.Tables.Add(Me.tableMediaCategories)
        Me.tableMediaFolders = New MediaFoldersDataTable()
        MyBase.Tables.Add(Me.tableMediaFolders)
        Me.tableMedia = New MediaDataTable()
        MyBase.Tables.Add(Me.tableMedia)
    End Sub
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable()>  _
    Partial Public Class MediaCategoriesDataTable
        Inherits Global.System.Data.TypedTableBase(Of MediaCategoriesRow)
        
        Private columnMediaCategory As Global.System.Data.DataColumn
        
        Private columnIsSystem As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "MediaCategories"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Public ReadOnly Property MediaCategoryColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMediaCategory
            End Get
        End Property
        
        Public ReadOnly Property IsSystemColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIsSystem
            End Get
        End Property
        
        Public Default ReadOnly Property Item(ByVal index As Integer) As MediaCategoriesRow
            Get
                Return CType(Me.Rows(index),MediaCategoriesRow)
            End Get
        End Property
        
        Public Overloads Function AddMediaCategoriesRow(ByVal MediaCategory As String, ByVal IsSystem As Boolean) As MediaCategoriesRow
            Dim rowMediaCategoriesRow As MediaCategoriesRow = CType(Me.NewRow,MediaCategoriesRow)
            Dim columnValuesArray() As Object = New Object() {MediaCategory, IsSystem}
            rowMediaCategoriesRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowMediaCategoriesRow)
            Return rowMediaCategoriesRow
        End Function
        
        Public Function FindByMediaCategory(ByVal MediaCategory As String) As MediaCategoriesRow
            Return CType(Me.Rows.Find(New Object() {MediaCategory}),MediaCategoriesRow)
        End Function
        
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As MediaCategoriesDataTable = CType(MyBase.Clone,MediaCategoriesDataTable)
            cln.InitVars
            Return cln
        End Function
        
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New MediaCategoriesDataTable()
        End Function
        
        Friend Sub InitVars()
            Me.columnMediaCategory = MyBase.Columns("MediaCategory")
            Me.columnIsSystem = MyBase.Columns("IsSystem")
        End Sub
        
        Private Sub InitClass()
            Me.columnMediaCategory = New Global.System.Data.DataColumn("MediaCategory", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMediaCategory)
            Me.columnIsSystem = New Global.System.Data.DataColumn("IsSystem", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIsSystem)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnMediaCategory}, true))
            Me.columnMediaCategory.AllowDBNull = false
            Me.columnMediaCategory.Unique = true
        End Sub
        
        Public Function NewMediaCategoriesRow() As MediaCategoriesRow
            Return CType(Me.NewRow,MediaCategoriesRow)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New MediaCategoriesRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(MediaCategoriesRow)
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class MediaCategoriesRow
        Inherits Global.System.Data.DataRow
        
        Private tableMediaCategories As MediaCategoriesDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableMediaCategories = CType(Me.Table,MediaCategoriesDataTable)
        End Sub
        
        Public Property MediaCategory() As String
            Get
                Return CType(Me(Me.tableMediaCategories.MediaCategoryColumn),String)
            End Get
            Set
                Me(Me.tableMediaCategories.MediaCategoryColumn) = value
            End Set
        End Property
        
        Public Property IsSystem() As Boolean
            Get
                Return CType(Me(Me.tableMediaCategories.IsSystemColumn),Boolean)
            End Get
            Set
                Me(Me.tableMediaCategories.IsSystemColumn) = value
            End Set
        End Property
        
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable()>  _
    Partial Public Class MediaFoldersDataTable
        Inherits Global.System.Data.TypedTableBase(Of MediaFoldersRow)
        
        Private columnMediaFolderID As Global.System.Data.DataColumn
        
        Private columnPath As Global.System.Data.DataColumn
        
        Private columnSubs As Global.System.Data.DataColumn
        
        Private columnTitleFormat As Global.System.Data.DataColumn
        
        Private columnTitleFormatEnum As Global.System.Data.DataColumn
        
        Private columnMediaCategory As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "MediaFolders"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Public ReadOnly Property MediaFolderIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMediaFolderID
            End Get
        End Property
        
        Public ReadOnly Property PathColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPath
            End Get
        End Property
        
        Public ReadOnly Property SubsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSubs
            End Get
        End Property
        
        Public ReadOnly Property TitleFormatColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTitleFormat
            End Get
        End Property
        
        Public ReadOnly Property TitleFormatEnumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTitleFormatEnum
            End Get
        End Property
        
        Public ReadOnly Property MediaCategoryColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMediaCategory
            End Get
        End Property
        
        Public Default ReadOnly Property Item(ByVal index As Integer) As MediaFoldersRow
            Get
                Return CType(Me.Rows(index),MediaFoldersRow)
            End Get
        End Property
        
        Public Overloads Function AddMediaFoldersRow(ByVal Path As String, ByVal Subs As Boolean, ByVal TitleFormat As String, ByVal TitleFormatEnum As Integer, ByVal MediaCategory As String) As MediaFoldersRow
            Dim rowMediaFoldersRow As MediaFoldersRow = CType(Me.NewRow,MediaFoldersRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, Path, Subs, TitleFormat, TitleFormatEnum, MediaCategory}
            rowMediaFoldersRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowMediaFoldersRow)
            Return rowMediaFoldersRow
        End Function
        
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As MediaFoldersDataTable = CType(MyBase.Clone,MediaFoldersDataTable)
            cln.InitVars
            Return cln
        End Function
        
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New MediaFoldersDataTable()
        End Function
        
        Friend Sub InitVars()
            Me.columnMediaFolderID = MyBase.Columns("MediaFolderID")
            Me.columnPath = MyBase.Columns("Path")
            Me.columnSubs = MyBase.Columns("Subs")
            Me.columnTitleFormat = MyBase.Columns("TitleFormat")
            Me.columnTitleFormatEnum = MyBase.Columns("TitleFormatEnum")
            Me.columnMediaCategory = MyBase.Columns("MediaCategory")
        End Sub
        
        Private Sub InitClass()
            Me.columnMediaFolderID = New Global.System.Data.DataColumn("MediaFolderID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMediaFolderID)
            Me.columnPath = New Global.System.Data.DataColumn("Path", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPath)
            Me.columnSubs = New Global.System.Data.DataColumn("Subs", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSubs)
            Me.columnTitleFormat = New Global.System.Data.DataColumn("TitleFormat", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTitleFormat)
            Me.columnTitleFormatEnum = New Global.System.Data.DataColumn("TitleFormatEnum", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTitleFormatEnum)
            Me.columnMediaCategory = New Global.System.Data.DataColumn("MediaCategory", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMediaCategory)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnMediaFolderID}, true))
            Me.columnMediaFolderID.AutoIncrement = true
            Me.columnMediaFolderID.AutoIncrementSeed = 1
            Me.columnMediaFolderID.AllowDBNull = false
            Me.columnMediaFolderID.Unique = true
        End Sub
        
        Public Function NewMediaFoldersRow() As MediaFoldersRow
            Return CType(Me.NewRow,MediaFoldersRow)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New MediaFoldersRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(MediaFoldersRow)
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class MediaFoldersRow
        Inherits Global.System.Data.DataRow
        
        Private tableMediaFolders As MediaFoldersDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableMediaFolders = CType(Me.Table,MediaFoldersDataTable)
        End Sub
        
        Public Property MediaFolderID() As Integer
            Get
                Return CType(Me(Me.tableMediaFolders.MediaFolderIDColumn),Integer)
            End Get
            Set
                Me(Me.tableMediaFolders.MediaFolderIDColumn) = value
            End Set
        End Property
        
        Public Property Path() As String
            Get
                Return CType(Me(Me.tableMediaFolders.PathColumn),String)
            End Get
            Set
                Me(Me.tableMediaFolders.PathColumn) = value
            End Set
        End Property
        
        Public Property Subs() As Boolean
            Get
                Return CType(Me(Me.tableMediaFolders.SubsColumn),Boolean)
            End Get
            Set
                Me(Me.tableMediaFolders.SubsColumn) = value
            End Set
        End Property
        
        Public Property TitleFormat() As String
            Get
                Return CType(Me(Me.tableMediaFolders.TitleFormatColumn),String)
            End Get
            Set
                Me(Me.tableMediaFolders.TitleFormatColumn) = value
            End Set
        End Property
        
        Public Property TitleFormatEnum() As Integer
            Get
                Return CType(Me(Me.tableMediaFolders.TitleFormatEnumColumn),Integer)
            End Get
            Set
                Me(Me.tableMediaFolders.TitleFormatEnumColumn) = value
            End Set
        End Property
        
        Public Property MediaCategory() As String
            Get
                Return CType(Me(Me.tableMediaFolders.MediaCategoryColumn),String)
            End Get
            Set
                Me(Me.tableMediaFolders.MediaCategoryColumn) = value
            End Set
        End Property
        
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable()>  _
    Partial Public Class MediaDataTable
        Inherits Global.System.Data.TypedTableBase(Of MediaRow)
        
        Private columnMFID As Global.System.Data.DataColumn
        
        Private columnPath As Global.System.Data.DataColumn
        
        Private columnArtist As Global.System.Data.DataColumn
        
        Private columnTitle As Global.System.Data.DataColumn
        
        Private columnDiscID As Global.System.Data.DataColumn
        
        Private columnMediaCategory As Global.System.Data.DataColumn
        
        Private columnTitleFormat As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "Media"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Public ReadOnly Property MFIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMFID
            End Get
        End Property
        
        Public ReadOnly Property PathColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPath
            End Get
        End Property
        
        Public ReadOnly Property ArtistColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnArtist
            End Get
        End Property
        
        Public ReadOnly Property TitleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTitle
            End Get
        End Property
        
        Public ReadOnly Property DiscIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDiscID
            End Get
        End Property
        
        Public ReadOnly Property MediaCategoryColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMediaCategory
            End Get
        End Property
        
        Public ReadOnly Property TitleFormatColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTitleFormat
            End Get
        End Property
        
        Public Default ReadOnly Property Item(ByVal index As Integer) As MediaRow
            Get
                Return CType(Me.Rows(index),MediaRow)
            End Get
        End Property
        
        Public Overloads Sub AddMediaRow(ByVal row As MediaRow)
            Me.Rows.Add(row)
        End Sub
        
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As MediaDataTable = CType(MyBase.Clone,MediaDataTable)
            cln.InitVars
            Return cln
        End Function
        
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New MediaDataTable()
        End Function
        
        Friend Sub InitVars()
            Me.columnMFID = MyBase.Columns("MFID")
            Me.columnPath = MyBase.Columns("Path")
            Me.columnArtist = MyBase.Columns("Artist")
            Me.columnTitle = MyBase.Columns("Title")
            Me.columnDiscID = MyBase.Columns("DiscID")
            Me.columnMediaCategory = MyBase.Columns("MediaCategory")
            Me.columnTitleFormat = MyBase.Columns("TitleFormat")
        End Sub
        
        Private Sub InitClass()
            Me.columnMFID = New Global.System.Data.DataColumn("MFID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMFID)
            Me.columnPath = New Global.System.Data.DataColumn("Path", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPath)
            Me.columnArtist = New Global.System.Data.DataColumn("Artist", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnArtist)
            Me.columnTitle = New Global.System.Data.DataColumn("Title", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTitle)
            Me.columnDiscID = New Global.System.Data.DataColumn("DiscID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDiscID)
            Me.columnMediaCategory = New Global.System.Data.DataColumn("MediaCategory", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMediaCategory)
            Me.columnTitleFormat = New Global.System.Data.DataColumn("TitleFormat", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTitleFormat)
        End Sub
        
        Public Function NewMediaRow() As MediaRow
            Return CType(Me.NewRow,MediaRow)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New MediaRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(MediaRow)
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class MediaRow
        Inherits Global.System.Data.DataRow
        
        Private tableMedia As MediaDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableMedia = CType(Me.Table,MediaDataTable)
        End Sub
        
        Public Property MFID() As Integer
            Get
                Return CType(Me(Me.tableMedia.MFIDColumn),Integer)
            End Get
            Set
                Me(Me.tableMedia.MFIDColumn) = value
            End Set
        End Property
        
        Public Property Path() As String
            Get
                Return CType(Me(Me.tableMedia.PathColumn),String)
            End Get
            Set
                Me(Me.tableMedia.PathColumn) = value
            End Set
        End Property
        
        Public Property Artist() As String
            Get
                Return CType(Me(Me.tableMedia.ArtistColumn),String)
            End Get
            Set
                Me(Me.tableMedia.ArtistColumn) = value
            End Set
        End Property
        
        Public Property Title() As String
            Get
                Return CType(Me(Me.tableMedia.TitleColumn),String)
            End Get
            Set
                Me(Me.tableMedia.TitleColumn) = value
            End Set
        End Property
        
        Public Property DiscID() As String
            Get
                Return CType(Me(Me.tableMedia.DiscIDColumn),String)
            End Get
            Set
                Me(Me.tableMedia.DiscIDColumn) = value
            End Set
        End Property
        
        Public Property MediaCategory() As String
            Get
                Return CType(Me(Me.tableMedia.MediaCategoryColumn),String)
            End Get
            Set
                Me(Me.tableMedia.MediaCategoryColumn) = value
            End Set
        End Property
        
        Public Property TitleFormat() As Integer
            Get
                Return CType(Me(Me.tableMedia.TitleFormatColumn),Integer)
            End Get
            Set
                Me(Me.tableMedia.TitleFormatColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
