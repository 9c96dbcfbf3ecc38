' The typed dataset of pclocksys.mdb in its plainest form: one DataTable per table, with the
' columns in the order that the code reads them by index, and the TableAdapters that fill them
' from the database beside the executable and write their inserts, edits and deletes back.
Partial Public Class pclocksysDataSet
    Inherits DataSet

    Public ReadOnly blackProcess As DataTable = NewTable("blackProcess", "id", GetType(Integer), "name", GetType(String), "Processname", GetType(String), "closeit", GetType(Boolean), "ttimer", GetType(Integer))
    Public ReadOnly mustrunlist As DataTable = NewTable("mustrunlist", "id", GetType(Integer), "name", GetType(String), "Processname", GetType(String), "file", GetType(String), "runbykey", GetType(Boolean), "runbynokey", GetType(Boolean))
    Public ReadOnly ddtx As DataTable = NewTable("ddtx", "编号", GetType(Integer), "rqsj", GetType(Date), "tsxx", GetType(String), "zxml", GetType(String), "ycml", GetType(Boolean))

    ''' <summary>
    ''' Adds a table of the given name and (column name, type) pairs. The first column is the
    ''' autonumber key: new rows get negative ids until the database gives them theirs. Yes/No
    ''' columns start as No, as Jet's do.
    ''' </summary>
    Private Function NewTable(ByVal name As String, ByVal ParamArray columns() As Object) As DataTable
        Dim table As DataTable = Tables.Add(name)
        For i As Integer = 0 To columns.Length - 1 Step 2
            table.Columns.Add(columns(i), columns(i + 1)).DefaultValue = If(columns(i + 1) Is GetType(Boolean), False, DBNull.Value)
        Next
        table.Columns(0).AutoIncrement = True
        table.Columns(0).AutoIncrementSeed = -1
        table.Columns(0).AutoIncrementStep = -1
        table.PrimaryKey = New DataColumn() {table.Columns(0)}
        Return table
    End Function
End Class

Namespace pclocksysDataSetTableAdapters

    ''' <summary>
    ''' Fills one table of pclocksys.mdb and writes its changes back, all columns at once.
    ''' </summary>
    Public Class TableAdapter
        Inherits System.ComponentModel.Component

        Public ClearBeforeFill As Boolean
        Private ReadOnly TableName As String

        Protected Sub New(ByVal name As String)
            TableName = name
        End Sub

        Private Function Adapter() As OleDb.OleDbDataAdapter
            Return New OleDb.OleDbDataAdapter("select * from " & TableName, New OleDb.OleDbConnection("provider=microsoft.jet.oledb.4.0;data source=" & Application.StartupPath & "\pclocksys.mdb"))
        End Function

        Public Function Fill(ByVal table As DataTable) As Integer
            If ClearBeforeFill Then table.Clear()
            Return Adapter().Fill(table)
        End Function

        ''' <summary>
        ''' Writes the table's changes. A row added with nothing but defaults in it is dropped
        ''' first: Mono's DataGridView adds its new-row placeholder when a Fill moves the position.
        ''' </summary>
        Public Function Update(ByVal table As DataTable) As Integer
            For Each row As DataRow In table.Select("", "", DataViewRowState.Added)
                If table.Columns.Cast(Of DataColumn).Skip(1).All(Function(column) row(column).Equals(column.DefaultValue)) Then row.Delete()
            Next
            Return Adapter().Update(table)
        End Function
    End Class

    Public Class blackProcessTableAdapter
        Inherits TableAdapter
        Public Sub New()
            MyBase.New("blackProcess")
        End Sub
    End Class

    Public Class mustrunlistTableAdapter
        Inherits TableAdapter
        Public Sub New()
            MyBase.New("mustrunlist")
        End Sub
    End Class

    Public Class ddtxTableAdapter
        Inherits TableAdapter
        Public Sub New()
            MyBase.New("ddtx")
        End Sub
    End Class

    ''' <summary>
    ''' Writes every table whose adapter is set. Each table's inserts, edits and deletes go in its
    ''' rows' order; the tables have no relations, so their order does not matter.
    ''' </summary>
    Public Class TableAdapterManager
        Inherits System.ComponentModel.Component

        Public Enum UpdateOrderOption
            InsertUpdateDelete = 0
            UpdateInsertDelete = 1
        End Enum

        Public BackupDataSetBeforeUpdate As Boolean
        Public UpdateOrder As UpdateOrderOption
        Public blackProcessTableAdapter As blackProcessTableAdapter
        Public mustrunlistTableAdapter As mustrunlistTableAdapter
        Public ddtxTableAdapter As ddtxTableAdapter
        Public sysTableAdapter As TableAdapter

        Public Function UpdateAll(ByVal dataSet As pclocksysDataSet) As Integer
            Dim count As Integer
            If blackProcessTableAdapter IsNot Nothing Then count += blackProcessTableAdapter.Update(dataSet.blackProcess)
            If mustrunlistTableAdapter IsNot Nothing Then count += mustrunlistTableAdapter.Update(dataSet.mustrunlist)
            If ddtxTableAdapter IsNot Nothing Then count += ddtxTableAdapter.Update(dataSet.ddtx)
            Return count
        End Function
    End Class
End Namespace
