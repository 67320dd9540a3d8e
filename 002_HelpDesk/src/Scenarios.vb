''' <summary>
''' The troubleshooting scenarios that TroubleShootListForm reads from Scenarios\ScenarioList.xml:
''' ItemsTable lists each scenario (ID, Description), StepsTable its steps in order (ID, FormName).
''' </summary>
<System.ComponentModel.DesignerCategory("code")>
Public Class Scenarios
    Inherits DataSet

    ''' <summary>
    ''' Each table is created with the DataSet and added to Tables in the constructor. The
    ''' properties return these same instances. ReadXml and WriteXml match tables to XML elements by
    ''' table name, so the names passed to MyBase.New must match the file.
    ''' </summary>
    Private ReadOnly _itemsTable As New ItemsTableDataTable()
    Private ReadOnly _stepsTable As New StepsTableDataTable()

    Public Sub New()
        ' DataSetName is used as the root element name when the DataSet is written as XML.
        Me.DataSetName = "Scenarios"
        Me.Tables.Add(_itemsTable)
        Me.Tables.Add(_stepsTable)
    End Sub

    Public ReadOnly Property ItemsTable As ItemsTableDataTable
        Get
            Return _itemsTable
        End Get
    End Property

    Public ReadOnly Property StepsTable As StepsTableDataTable
        Get
            Return _stepsTable
        End Get
    End Property

    Public Class ItemsTableDataTable
        Inherits DataTable

        Public Sub New()
            MyBase.New("ItemsTable")
            ' Columns.Add returns the new column, so ID becomes the key in the same statement.
            ' Rows.Find needs this key, and adding a second row with an existing ID throws a
            ' ConstraintException.
            Me.PrimaryKey = {Me.Columns.Add("ID", GetType(Integer))}
            Me.Columns.Add("Description", GetType(String))
        End Sub

        Public Function FindByID(ByVal ID As Integer) As ItemsTableRow
            ' Returns Nothing when no row has this ID. The cast works only because GetRowType and
            ' NewRowFromBuilder make every row an ItemsTableRow.
            Return CType(Me.Rows.Find(ID), ItemsTableRow)
        End Function

        Protected Overrides Function GetRowType() As Type
            Return GetType(ItemsTableRow)
        End Function

        ''' <summary>
        ''' NewRow, and the row creation inside ReadXml, go through here, so every row in this table
        ''' is an ItemsTableRow.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New ItemsTableRow(builder)
        End Function
    End Class

    ''' <summary>
    ''' No primary key, so the rows of one scenario keep the order of the file.
    ''' </summary>
    Public Class StepsTableDataTable
        Inherits DataTable

        Public Sub New()
            MyBase.New("StepsTable")
            ' No key or unique constraint is set, so several rows may share an ID.
            Me.Columns.Add("ID", GetType(Integer))
            Me.Columns.Add("FormName", GetType(String))
        End Sub

        Protected Overrides Function GetRowType() As Type
            Return GetType(StepsTableRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New StepsTableRow(builder)
        End Function
    End Class

    Public Class ItemsTableRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public ReadOnly Property ID As Integer
            Get
                ' CInt throws InvalidCastException on a DBNull, so a row with no ID cannot be read
                ' through this property.
                Return CInt(Me("ID"))
            End Get
        End Property

        Public ReadOnly Property Description As String
            Get
                ' CStr also throws on DBNull, so an item with no Description fails here rather
                ' than giving an empty string.
                Return CStr(Me("Description"))
            End Get
        End Property
    End Class

    Public Class StepsTableRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public ReadOnly Property ID As Integer
            Get
                Return CInt(Me("ID"))
            End Get
        End Property

        Public ReadOnly Property FormName As String
            Get
                Return CStr(Me("FormName"))
            End Get
        End Property
    End Class
End Class
