Imports System
Imports System.Data
Imports System.Security.Cryptography
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports RMISProject.BaseDataLayer
''' <summary>
''' Runs SQL against a SQLite database through one connection and one command that live as long as
''' the object. Each call opens them on demand and closes them again before returning, except
''' ExecuteReader, which leaves the closing to the reader it hands back. ExecuteSP and
''' ExecuteDeleteQuery first swap a saved-query name for its stored SQL through SavedQuery, then
''' bind a flat name/value list as parameters. The DataTable methods push a table's pending rows
''' through a caller-supplied statement whose parameters are typed from sample values. Errors inside
''' the Try blocks are caught and come back as -1 or Nothing, and most calls commit or roll back a
''' transaction around their work.
''' </summary>
Public Class Connection
    Inherits BaseDataLayer

    ''' <summary>
    ''' All methods share this connection and the command below, so the command's text, type,
    ''' transaction and parameters carry over from one call to the next unless a method sets them
    ''' again.
    ''' </summary>
    Private RMISConn As New SqliteConnection(getConnectionString)
    Private RMISCmd As New SqliteCommand
    ''' <summary>
    ''' Holds the transaction of the latest call; the catch blocks roll back whatever it still
    ''' points to.
    ''' </summary>
    Private RMISTran As SqliteTransaction
    Private RMISAdapter As SqliteDataAdapter
    Private RMISpara As SqliteParameter


    Public Sub New()
        RMISCmd.Connection = RMISConn
    End Sub
    ''' <summary>
    ''' Returns the affected-row count from ExecuteNonQuery, or -1 if anything in the Try throws;
    ''' the statement runs inside its own transaction.
    ''' </summary>
    Public Function ExecuteCommand(ByVal cmdText As String) As Integer
        Try
            OpenConnection()
            RMISCmd.CommandType = CommandType.Text
            RMISCmd.CommandText = cmdText
            RMISTran = RMISConn.BeginTransaction
            RMISCmd.Transaction = RMISTran
            ExecuteCommand = RMISCmd.ExecuteNonQuery
            RMISTran.Commit()

        Catch ex As Exception
            If (Not (RMISTran Is Nothing)) Then
                RMISTran.Rollback()
            End If
            ExecuteCommand = -1
            ' Calling close here and again in Finally is harmless, because CloseConnection acts
            ' only while the state is Open.
            CloseConnection()
        Finally
            CloseConnection()
            RMISCmd.Dispose()
        End Try
    End Function
    ''' <summary>
    ''' Same as ExecuteQuery except that the caller picks the command type; on an exception the
    ''' function ends with no Return and so yields Nothing.
    ''' </summary>
    Public Function ExecuteDataSet(ByVal cmdType As CommandType, ByVal strCmdText As String) As DataSet
        RMISAdapter = New SqliteDataAdapter
        Dim ds As New DataSet
        Try
            OpenConnection()
            RMISTran = RMISConn.BeginTransaction
            RMISCmd.Transaction = RMISTran
            RMISCmd.CommandText = strCmdText
            RMISCmd.CommandType = cmdType
            RMISAdapter = New SqliteDataAdapter(RMISCmd)
            RMISAdapter.Fill(ds)
            Console.Write(ds)
            RMISTran.Commit()
            CloseConnection()
            Return ds
        Catch ex As Exception
            If (Not (RMISTran Is Nothing)) Then
                RMISTran.Rollback()
            End If


        Finally
            CloseConnection()
        End Try
    End Function

    ''' <summary>
    ''' The connection is opened outside the Try, so a failure to open reaches the caller, while a
    ''' failure to execute returns Nothing.
    ''' </summary>
    Public Function ExecuteReader(ByVal cmdText As String) As SqliteDataReader

        RMISCmd.CommandType = CommandType.Text
        RMISCmd.CommandText = cmdText

        OpenConnection()
        Try
            ' CommandBehavior.CloseConnection ties the connection's lifetime to the reader, so the
            ' caller must close the reader to release the connection.
            ExecuteReader = RMISCmd.ExecuteReader(CommandBehavior.CloseConnection)
            Return ExecuteReader

        Catch ex As Exception
            CloseConnection()
        End Try
    End Function


    ''' <summary>
    ''' Fills a new DataSet from a text query inside a transaction and returns it, or Nothing on an
    ''' exception.
    ''' </summary>
    Public Function ExecuteQuery(ByVal strCmdText As String) As DataSet
        RMISAdapter = New SqliteDataAdapter
        Dim ds As New DataSet
        Try
            OpenConnection()
            RMISCmd.CommandType = CommandType.Text
            RMISCmd.CommandText = strCmdText
            RMISTran = RMISConn.BeginTransaction
            RMISCmd.Transaction = RMISTran
            RMISAdapter = New SqliteDataAdapter(RMISCmd)
            RMISAdapter.Fill(ds)
            Console.Write(ds)
            RMISTran.Commit()
            CloseConnection()
            Return ds
        Catch ex As Exception
            If (Not (RMISTran Is Nothing)) Then
                RMISTran.Rollback()
            End If


        Finally
            CloseConnection()
        End Try
    End Function

    Public Function ExecuteSP(ByVal cmdText As String, ByVal Arrlst As ArrayList) As DataSet
        Dim i, k As Integer

        Dim ds As New DataSet
        Try
            OpenConnection()
            RMISCmd.CommandType = CommandType.Text
            ' Resolves a saved-query name to its stored SQL; any other text comes back unchanged.
            RMISCmd.CommandText = SavedQuery(cmdText)
            RMISTran = RMISConn.BeginTransaction
            k = 0
            ' With an odd count, Arrlst(i + 1) goes out of range on the last step, which is caught
            ' and yields Nothing.
            For i = 0 To Arrlst.Count - 1 Step 2
                RMISpara = New SqliteParameter
                RMISpara.ParameterName = Arrlst(i)
                RMISpara.Value = Arrlst(i + 1)
                RMISCmd.Parameters.Add(Arrlst(i), DbType.String, 100)
                ' k tracks the index of the parameter just added, so each value lands on its own
                ' parameter.
                RMISCmd.Parameters.Item(k).Value = Arrlst(i + 1)
                k = k + 1
            Next
            RMISCmd.Transaction = RMISTran
            RMISAdapter = New SqliteDataAdapter(RMISCmd)
            RMISAdapter.Fill(ds)
            RMISTran.Commit()
            Return ds

        Catch ex As Exception
            If (Not (RMISTran Is Nothing)) Then
                RMISTran.Rollback()
            End If
            CloseConnection()
        Finally
            CloseConnection()
            RMISCmd.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Runs Dt's added rows through the insert statement in query; fldlst holds column names and
    ''' vallst holds sample values whose runtime types choose each parameter's DbType and size.
    ''' </summary>
    Public Function ExecuteDataTableInsert(Dt As DataTable, ByVal fldlst As ArrayList, ByVal vallst As ArrayList, ByVal query As String) As Integer
        RMISAdapter = New SqliteDataAdapter
        Dim i As Integer
        Dim fld, anticatchno As String
        Dim dbtyp As DbType
        Dim dbsize As Integer
        Dim ds As New DataSet
        Try
            OpenConnection()
            RMISAdapter = New SqliteDataAdapter(RMISCmd)
            RMISAdapter.InsertCommand = New SqliteCommand(query)
            ' Binding starts at index 1, so the first entry of fldlst and vallst gets no
            ' parameter.
            For i = 1 To fldlst.Count - 1
                ' A type not listed keeps the DbType and size of the previous field, or the
                ' defaults on the first pass.
                If vallst.Item(i).GetType.Name = "Int32" Then
                    dbtyp = DbType.Int32
                    dbsize = 4
                ElseIf vallst.Item(i).GetType.Name = "Int16" Then
                    dbtyp = DbType.Int32
                    dbsize = 2
                ElseIf vallst.Item(i).GetType.Name = "Int8" Then
                    dbtyp = DbType.Int32
                    dbsize = 1
                ElseIf vallst.Item(i).GetType.Name = "String" Then
                    dbtyp = DbType.String
                    dbsize = 50
                ElseIf vallst.Item(i).GetType.Name = "DateTime" Then
                    dbtyp = DbType.DateTime
                    dbsize = 8
                ElseIf vallst.Item(i).GetType.Name = "Double" Then
                    dbtyp = DbType.Decimal
                    dbsize = 9
                End If
                ' The fourth argument is the source column, so Update reads each row's value from
                ' the Dt column with the same name as the parameter.
                RMISAdapter.InsertCommand.Parameters.Add(fldlst.Item(i).ToString, dbtyp, dbsize, fldlst.Item(i).ToString())
            Next
            RMISAdapter.InsertCommand.Connection = RMISConn
            ' Update runs InsertCommand for rows in the Added state and returns how many rows it
            ' affected.
            ExecuteDataTableInsert = RMISAdapter.Update(Dt)
            ' Marks every row Unchanged so that a later Update call does not send them again.
            Dt.AcceptChanges()
            CloseConnection()
        Catch ex As Exception
            If (Not (RMISTran Is Nothing)) Then
                RMISTran.Rollback()
            End If
            ' This method never begins a transaction, so the rollback above only touches one left
            ' over from an earlier call.
            ExecuteDataTableInsert = -1
        Finally
            CloseConnection()
        End Try
    End Function
    ''' <summary>
    ''' Mirrors ExecuteDataTableInsert, but query becomes the UpdateCommand, which Update applies to
    ''' Dt's rows in the Modified state.
    ''' </summary>
    Public Function ExecuteDataTableUpdate(Dt As DataTable, ByVal fldlst As ArrayList, ByVal vallst As ArrayList, ByVal query As String) As Integer
        RMISAdapter = New SqliteDataAdapter
        Dim i As Integer
        Dim fld, anticatchno As String
        Dim dbtyp As DbType
        Dim dbsize As Integer
        Dim ds As New DataSet
        Try
            OpenConnection()
            RMISAdapter = New SqliteDataAdapter(RMISCmd)
            RMISAdapter.UpdateCommand = New SqliteCommand(query)
            ' As in the insert method, index 0 is skipped and unmatched types keep the previous
            ' field's DbType and size.
            For i = 1 To fldlst.Count - 1
                If vallst.Item(i).GetType.Name = "Int32" Then
                    dbtyp = DbType.Int32
                    dbsize = 4
                ElseIf vallst.Item(i).GetType.Name = "Int16" Then
                    dbtyp = DbType.Int32
                    dbsize = 2
                ElseIf vallst.Item(i).GetType.Name = "Int8" Then
                    dbtyp = DbType.Int32
                    dbsize = 1
                ElseIf vallst.Item(i).GetType.Name = "Double" Then
                    dbtyp = DbType.Decimal
                    dbsize = 9
                ElseIf vallst.Item(i).GetType.Name = "String" Then
                    dbtyp = DbType.String
                    dbsize = 50
                ElseIf vallst.Item(i).GetType.Name = "DateTime" Then
                    dbtyp = DbType.DateTime
                    dbsize = 8
                End If
                RMISAdapter.UpdateCommand.Parameters.Add(fldlst.Item(i).ToString, dbtyp, dbsize, fldlst.Item(i).ToString())
            Next
            RMISAdapter.UpdateCommand.Connection = RMISConn
            ExecuteDataTableUpdate = RMISAdapter.Update(Dt)
            Dt.AcceptChanges()
            CloseConnection()
        Catch ex As Exception
            If (Not (RMISTran Is Nothing)) Then
                RMISTran.Rollback()
            End If
            ExecuteDataTableUpdate = -1

        Finally
            CloseConnection()
        End Try
    End Function
    ''' <summary>
    ''' Uses the same saved-query lookup and pair binding as ExecuteSP, but returns the
    ''' ExecuteNonQuery count, or -1 on failure.
    ''' </summary>
    Public Function ExecuteDeleteQuery(ByVal cmdText As String, ByVal Arrlst As ArrayList) As Integer
        Dim i, k As Integer

        Dim ds As New DataSet
        Try
            OpenConnection()
            RMISCmd.CommandType = CommandType.Text
            RMISCmd.CommandText = SavedQuery(cmdText)
            RMISTran = RMISConn.BeginTransaction
            k = 0
            For i = 0 To Arrlst.Count - 1 Step 2
                RMISpara = New SqliteParameter
                RMISpara.ParameterName = Arrlst(i)
                RMISpara.Value = Arrlst(i + 1)
                RMISCmd.Parameters.Add(Arrlst(i), DbType.String, 100)
                RMISCmd.Parameters.Item(k).Value = Arrlst(i + 1)
                k = k + 1
            Next
            RMISCmd.Transaction = RMISTran
            ExecuteDeleteQuery = RMISCmd.ExecuteNonQuery
            RMISTran.Commit()
        Catch ex As Exception
            If (Not (RMISTran Is Nothing)) Then
                RMISTran.Rollback()
            End If
            ExecuteDeleteQuery = -1
            CloseConnection()
        Finally
            CloseConnection()
            RMISCmd.Dispose()
        End Try
    End Function
    ''' <summary>
    ''' Jet ran a saved query by its name ("q_name" or "Select * from q_name"); SQLite holds none,
    ''' so its SQL is read from tSavedQuery (Database/RMIS.sql) and runs in place of the name. Its
    ''' parameters are ? marks, bound by position whatever names the caller gives them.
    ''' </summary>
    Private Function SavedQuery(ByVal cmdText As String) As String
        ' The check is case-insensitive, and Substring(14) removes exactly the 14 characters of
        ' "select * from ". For example, "  SELECT * FROM qX " trims and strips to "qX".
        Dim qName As String = Trim(cmdText)
        If qName.ToLower.StartsWith("select * from ") Then qName = Trim(qName.Substring(14))
        ' Runs on the shared connection, so callers open it first, as ExecuteSP and
        ' ExecuteDeleteQuery do.
        Dim qCmd As New SqliteCommand("select sql from tSavedQuery where name = @name", RMISConn)
        qCmd.Parameters.AddWithValue("@name", qName)
        Dim qSql As Object = qCmd.ExecuteScalar
        ' No row, or a null sql column, means the text is not a saved name, so the original text
        ' is run as written.
        If qSql Is Nothing OrElse IsDBNull(qSql) Then Return cmdText
        Return qSql.ToString
    End Function
    ''' <summary>
    ''' Opens only from the Closed state and re-attaches the shared command, so nested or repeated
    ''' calls do not reopen the connection.
    ''' </summary>
    Private Sub OpenConnection()
        If (RMISConn.State = ConnectionState.Closed) Then
            RMISConn.Open()
            RMISCmd.Connection = RMISConn
        End If
    End Sub
    Private Sub CloseConnection()
        If (RMISConn.State = ConnectionState.Open) Then
            RMISConn.Close()
        End If
    End Sub
End Class
