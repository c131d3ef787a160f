Imports System.Data.OleDb

''' <summary>
''' Typed DataSet of the central database (xdto.mdb), holding the BackupItems table that
''' BackupSelectionsFrm reads item descriptions from.
''' </summary>
Partial Public Class xdtoDataSet
    Inherits DataSet

    Private tableBackupItems As BackupItemsDataTable

    Public Sub New()
        MyBase.New()
        DataSetName = "xdtoDataSet"
        tableBackupItems = New BackupItemsDataTable
        Tables.Add(tableBackupItems)
    End Sub

    Public ReadOnly Property BackupItems() As BackupItemsDataTable
        Get
            Return tableBackupItems
        End Get
    End Property

    Partial Public Class BackupItemsDataTable
        Inherits DataTable

        Public Sub New()
            ' Columns are added in the same order as the values BackupItemInfoFill passes to
            ' Rows.Add, which fills columns by position, so reordering either list shifts every
            ' value into the wrong column.
            MyBase.New("BackupItems")
            ' Named as BackupSelectionsFrm's sort names them, which Mono matches by case.
            Columns.Add("ItemID", GetType(Integer))
            Columns.Add("option", GetType(String))
            Columns.Add("isSelected", GetType(Integer))
            Columns.Add("msapplicationid", GetType(Integer))
            Columns.Add("ItemAffected", GetType(String))
            Columns.Add("ToolTip", GetType(String))
            Columns.Add("LocTypeID", GetType(Integer))
            Columns.Add("LocationNotes", GetType(String))
        End Sub

        ''' <summary>
        ''' The cast holds because NewRowFromBuilder makes every row of this table a BackupItemsRow;
        ''' an index past the last row throws.
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal index As Integer) As BackupItemsRow
            Get
                Return CType(Rows(index), BackupItemsRow)
            End Get
        End Property

        ''' <summary>
        ''' GetRowType and NewRowFromBuilder together make each row the table builds, including
        ''' those from Rows.Add(values), a BackupItemsRow.
        ''' </summary>
        Protected Overrides Function GetRowType() As Type
            Return GetType(BackupItemsRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New BackupItemsRow(builder)
        End Function
    End Class

    Partial Public Class BackupItemsRow
        Inherits DataRow

        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
        End Sub

        Public ReadOnly Property MSApplicationID() As Integer
            Get
                ' The column is declared as "msapplicationid"; DataRow finds it by this
                ' differently cased name because no column matches the case exactly. A DBNull here
                ' makes CInt throw.
                Return CInt(Me("MSApplicationID"))
            End Get
        End Property

        Public ReadOnly Property ItemAffected() As String
            Get
                ' DBNull.ToString gives an empty string, so a missing ItemAffected reads as "".
                Return Me("ItemAffected").ToString
            End Get
        End Property

        Public ReadOnly Property Tooltip() As String
            Get
                Return Me("ToolTip").ToString
            End Get
        End Property
    End Class
End Class

Namespace xdtoDataSetTableAdapters

    ''' <summary>
    ''' Fills xdtoDataSet.BackupItems from the central database at My.Settings.ServerPath.
    ''' </summary>
    Partial Public Class BackupItemsTableAdapter
        Inherits System.ComponentModel.Component

        ''' <summary>
        ''' True by default, so each fill replaces the table's rows; with False, fills for several
        ''' options add up in one table.
        ''' </summary>
        Public Property ClearBeforeFill As Boolean = True

        ''' <summary>
        ''' Loads the BackupItems rows whose Option is OptionName and returns how many were read.
        ''' </summary>
        Public Function BackupItemInfoFill(ByVal dataTable As xdtoDataSet.BackupItemsDataTable, ByVal OptionName As String) As Integer
            ' The database is xdto.mdb in the folder named by My.Settings.ServerPath, and Open
            ' throws if that file is missing.
            Dim cn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & My.Settings.ServerPath & "\xdto.mdb;Persist Security Info=True")
            Dim cmd As New OleDbCommand
            Dim dr As OleDbDataReader
            Dim count As Integer = 0
            ' Clearing comes before Open, so a failed connection still leaves the table empty.
            If ClearBeforeFill Then dataTable.Clear()
            cn.Open()
            cmd.Connection = cn
            cmd.CommandText = "select ItemID, Option, isSelected, MSApplicationID, ItemAffected, ToolTip, LocTypeID, LocationNotes from BackupItems where Option = ?"
            cmd.CommandType = CommandType.Text
            ' Jet binds "?" markers by position, not by name, so the single marker takes
            ' OptionName.
            cmd.Parameters.AddWithValue("?", OptionName)
            dr = cmd.ExecuteReader
            Do While dr.Read()
                ' The count covers only rows read in this call: with three matching rows it
                ' returns 3, even when ClearBeforeFill is False and older rows remain.
                dataTable.Rows.Add(dr("ItemID"), dr("Option"), dr("isSelected"), dr("MSApplicationID"), dr("ItemAffected"), dr("ToolTip"), dr("LocTypeID"), dr("LocationNotes"))
                count = count + 1
            Loop
            dr.Close()
            cmd.Dispose()
            cn.Close()
            Return count
        End Function
    End Class
End Namespace
