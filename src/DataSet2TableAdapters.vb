Option Strict Off
Option Explicit On

Imports Mono.Data.Sqlite

Namespace DataSet2TableAdapters

    '''<summary>
    '''Reads and writes one DataSet2 table in the SQLite file Data.mdb of the working directory.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public MustInherit Class SqliteTableAdapter
        Inherits Global.System.ComponentModel.Component

        ''' <summary>
        ''' Used only as a template: its TableName and columns build every SQL statement, while Fill
        ''' and Update work on the table passed to them.
        ''' </summary>
        Private ReadOnly _table As DataTable
        Private ReadOnly _key As String
        Private _clearBeforeFill As Boolean = True

        Protected Sub New(ByVal table As DataTable, ByVal key As String)
            _table = table
            _key = key
        End Sub

        Public Property ClearBeforeFill() As Boolean
            Get
                Return _clearBeforeFill
            End Get
            Set(ByVal value As Boolean)
                _clearBeforeFill = value
            End Set
        End Property

        ''' <summary>
        ''' Each operation makes and disposes its own connection. "Data.mdb" is a relative path, so
        ''' it resolves against the current working directory.
        ''' </summary>
        Private Shared Function NewConnection() As SqliteConnection
            Return New SqliteConnection("Data Source=Data.mdb")
        End Function

        ''' <summary>
        ''' Keeps the order of _table.Columns minus the key. That order fixes the parameter order,
        ''' which InsertValues and DeleteMatching rely on when they assign values by position.
        ''' </summary>
        Private Function ValueColumns() As String()
            Dim names As New List(Of String)
            For Each column As DataColumn In _table.Columns
                If column.ColumnName <> _key Then names.Add(column.ColumnName)
            Next
            Return names.ToArray()
        End Function

        ''' <summary>
        ''' Value parameters are added in column order and the key parameter comes last, so its
        ''' index equals columns.Length. SourceColumn lets the data adapter take values from each
        ''' row. The key uses the Original version, so a row whose key was edited still matches its
        ''' stored record.
        ''' </summary>
        Private Function NewCommand(ByVal connection As SqliteConnection, ByVal sql As String, ByVal columns() As String, ByVal withKey As Boolean) As SqliteCommand
            Dim command As New SqliteCommand(sql, connection)
            For Each name As String In columns
                command.Parameters.Add(New SqliteParameter("@" & name) With {.SourceColumn = name})
            Next
            If withKey Then
                command.Parameters.Add(New SqliteParameter("@Original_" & _key) With {.SourceColumn = _key, .SourceVersion = DataRowVersion.Original})
            End If
            Return command
        End Function

        Private Function InsertCommand(ByVal connection As SqliteConnection) As SqliteCommand
            Dim columns() As String = ValueColumns()
            ' For example, columns A and B give "INSERT INTO T (A, B) VALUES (@A, @B)"; the key is
            ' left for the database to assign.
            Return NewCommand(connection, "INSERT INTO " & _table.TableName & " (" & String.Join(", ", columns) & ") VALUES (@" & String.Join(", @", columns) & ")", columns, False)
        End Function

        ''' <summary>
        ''' If ClearBeforeFill is False, the fetched rows are added to those already in the table.
        ''' ORDER BY rowid returns the rows in the order they were stored. The adapter opens and
        ''' closes the connection itself and returns the number of rows added.
        ''' </summary>
        Public Function Fill(ByVal table As DataTable) As Integer
            If _clearBeforeFill Then table.Clear()
            Using connection As SqliteConnection = NewConnection(), adapter As New SqliteDataAdapter("SELECT * FROM " & _table.TableName & " ORDER BY rowid", connection)
                Return adapter.Fill(table)
            End Using
        End Function

        ''' <summary>
        ''' Values bind to parameters by position, so callers must pass them in the same order as
        ''' the non-key columns. Nothing becomes DBNull.
        ''' </summary>
        Protected Function InsertValues(ByVal ParamArray values() As Object) As Integer
            Using connection As SqliteConnection = NewConnection(), command As SqliteCommand = InsertCommand(connection)
                For i As Integer = 0 To values.Length - 1
                    command.Parameters(i).Value = If(values(i), DBNull.Value)
                Next
                ' ExecuteNonQuery needs an open connection, unlike the adapter calls. The result
                ' is the number of rows affected.
                connection.Open()
                Return command.ExecuteNonQuery()
            End Using
        End Function

        Protected Function DeleteMatching(ByVal ParamArray originals() As Object) As Integer
            Dim columns() As String = ValueColumns()
            ' IS is used instead of = so that a stored NULL matches a passed Nothing; with = NULL
            ' compares as unknown and the row would never match.
            Using connection As SqliteConnection = NewConnection(), command As SqliteCommand = NewCommand(connection, "DELETE FROM " & _table.TableName & " WHERE " & _key & " = @Original_" & _key & " AND " & String.Join(" AND ", Array.ConvertAll(columns, Function(c) c & " IS @" & c)), columns, True)
                ' The key is the last parameter, which NewCommand appends after the value columns,
                ' so it goes to index columns.Length.
                command.Parameters(columns.Length).Value = originals(0)
                For i As Integer = 1 To originals.Length - 1
                    command.Parameters(i - 1).Value = If(originals(i), DBNull.Value)
                Next
                connection.Open()
                Return command.ExecuteNonQuery()
            End Using
        End Function

        Public Function Update(ByVal table As DataTable) As Integer
            ' The empty filter and sort select every row. Adding Deleted is needed because
            ' CurrentRows leaves out deleted rows, and without them no DELETE would run.
            Return Update(table.Select("", "", DataViewRowState.CurrentRows Or DataViewRowState.Deleted))
        End Function

        Public Function Update(ByVal row As DataRow) As Integer
            Return Update(New DataRow() {row})
        End Function

        ''' <summary>
        ''' The adapter picks the insert, update or delete command from each row's state. Unchanged
        ''' rows are skipped, and the result is the total of rows affected.
        ''' </summary>
        Public Function Update(ByVal rows() As DataRow) As Integer
            Dim columns() As String = ValueColumns()
            Using connection As SqliteConnection = NewConnection(), adapter As New SqliteDataAdapter()
                adapter.InsertCommand = InsertCommand(connection)
                adapter.UpdateCommand = NewCommand(connection, "UPDATE " & _table.TableName & " SET " & String.Join(", ", Array.ConvertAll(columns, Function(c) c & " = @" & c)) & " WHERE " & _key & " = @Original_" & _key, columns, True)
                ' Deletion matches on the original key only and needs no value parameters, unlike
                ' DeleteMatching.
                adapter.DeleteCommand = NewCommand(connection, "DELETE FROM " & _table.TableName & " WHERE " & _key & " = @Original_" & _key, New String() {}, True)
                Return adapter.Update(rows)
            End Using
        End Function
    End Class

    Public Class EventsTrailTableAdapter
        Inherits SqliteTableAdapter

        Public Sub New()
            MyBase.New(New DataSet2.EventsTrailDataTable, "EventId")
        End Sub

        Public Function Insert(ByVal EventOwner As String, ByVal EventName As String, ByVal EventTime As Date, ByVal EventComment As String) As Integer
            ' The argument order must match the EventsTrail non-key column order, since
            ' InsertValues binds by position.
            Return InsertValues(EventOwner, EventName, EventTime, EventComment)
        End Function
    End Class

    Public Class SettingsTableAdapter
        Inherits SqliteTableAdapter

        Public Sub New()
            MyBase.New(New DataSet2.SettingsDataTable, "")
        End Sub

        Public Function Insert(ByVal AutoBackTime As Short, ByVal BackupPath As String, ByVal LastBackup As Date) As Integer
            Return InsertValues(AutoBackTime, BackupPath, LastBackup)
        End Function
    End Class

    Public Class UserInfoTableAdapter
        Inherits SqliteTableAdapter

        Public Sub New()
            MyBase.New(New DataSet2.UserInfoDataTable, "UsrID")
        End Sub

        Public Function Insert(ByVal UsrName As String, ByVal UsrPassword As String, ByVal UsrOperator As Boolean, ByVal UsrReviewer As Boolean, ByVal UsrAdmin As Boolean, ByVal UsrFailedlAtempts As String, ByVal UsrPasswordChange As Date, ByVal UserFullName As String, ByVal UserLocation As String, ByVal UserHint As String, ByVal UserAnswer As String, ByVal UserChangePassword As Boolean, ByVal UserPasswordExpiry As String, ByVal UserMinimumChar As String, ByVal UserLogoutTime As String) As Integer
            Return InsertValues(UsrName, UsrPassword, UsrOperator, UsrReviewer, UsrAdmin, UsrFailedlAtempts, UsrPasswordChange, UserFullName, UserLocation, UserHint, UserAnswer, UserChangePassword, UserPasswordExpiry, UserMinimumChar, UserLogoutTime)
        End Function
    End Class

    Public Class ProductSettingsTableAdapter
        Inherits SqliteTableAdapter

        Public Sub New()
            MyBase.New(New DataSet2.ProductSettingsDataTable, "ProdID")
        End Sub

        Public Function Insert(ByVal ProdSrNo As String, ByVal ProdModel As String, ByVal ProdTag As String, ByVal ProdLocation As String, ByVal ProdComPort As String, ByVal ProdBaudrate As String, ByVal ProdParity As String, ByVal ProdDataBits As String, ByVal ProdStopBits As String, ByVal ProdCalDue As Date) As Integer
            Return InsertValues(ProdSrNo, ProdModel, ProdTag, ProdLocation, ProdComPort, ProdBaudrate, ProdParity, ProdDataBits, ProdStopBits, ProdCalDue)
        End Function

        ''' <summary>
        ''' The row is removed only when its key and every other stored value still equal the values
        ''' passed. If any value changed in the meantime, the result is 0.
        ''' </summary>
        Public Function Delete(ByVal Original_ProdID As Integer, ByVal Original_ProdSrNo As String, ByVal Original_ProdModel As String, ByVal Original_ProdTag As String, ByVal Original_ProdLocation As String, ByVal Original_ProdComPort As String, ByVal Original_ProdBaudrate As String, ByVal Original_ProdParity As String, ByVal Original_ProdDataBits As String, ByVal Original_ProdStopBits As String, ByVal Original_ProdCalDue As Date) As Integer
            Return DeleteMatching(Original_ProdID, Original_ProdSrNo, Original_ProdModel, Original_ProdTag, Original_ProdLocation, Original_ProdComPort, Original_ProdBaudrate, Original_ProdParity, Original_ProdDataBits, Original_ProdStopBits, Original_ProdCalDue)
        End Function
    End Class

    Public Class MeasurementsTableAdapter
        Inherits SqliteTableAdapter

        Public Sub New()
            MyBase.New(New DataSet2.MeasurementsDataTable, "RecordID")
        End Sub

        Public Function Insert(ByVal SampleName As String, ByVal BatchNo As String, ByVal JobRef As String, ByVal TestName As String, ByVal Rotation As String, ByVal ISS As String, ByVal ISS_TC As String, ByVal S_R As String, ByVal Conc As String, ByVal Purity As String, ByVal Pol As String, ByVal Temp As String, ByVal Length As String, ByVal WaveLength As String, ByVal ProdTag As String, ByVal Acceptance As String, ByVal DtTime As Date, ByVal UserId As String, ByVal InstruLocation As String) As Integer
            ' The 19 values are bound in the Measurements non-key column order. The reading
            ' handler in the Measurements form passes its arguments in this same order.
            Return InsertValues(SampleName, BatchNo, JobRef, TestName, Rotation, ISS, ISS_TC, S_R, Conc, Purity, Pol, Temp, Length, WaveLength, ProdTag, Acceptance, DtTime, UserId, InstruLocation)
        End Function
    End Class

End Namespace
