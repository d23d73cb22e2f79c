Imports System
Imports System.Data
Imports System.Data.OleDb
Imports System.Data.SqlClient

''' <summary>
''' Shared helpers that build SQL text from table names, filter strings and parallel field/value
''' lists, then hand it to a new Connection per call. The field/value lists are read from index 1,
''' so index 0 is never used.
''' </summary>
Public Class DAL
    ''' <summary>
    ''' A single shared field, set to a new Connection at the start of every method.
    ''' </summary>
    Private Shared con As Connection
    ''' <summary>
    ''' Builds a literal INSERT and returns ExecuteCommand's affected count, or -1. Example: tblName
    ''' "tItem", FieldLst {x, "Code", "Qty"} and Vallst {x, "A'1", 5} give insert into tItem
    ''' (Code,Qty) values ('A''1',5).
    ''' </summary>
    Public Shared Function MakeInsertQuery(ByVal tblName As String, ByVal Vallst As ArrayList, ByVal FieldLst As ArrayList) As Integer
        Dim flg As Boolean = True
        Dim i As Integer
        Dim qry As String = ""
        qry = "insert into " & tblName
        For i = 1 To FieldLst.Count - 1
            If (i = 1) Then
                qry = qry & " (" & FieldLst.Item(i).ToString
            Else
                qry = qry & "," & FieldLst.Item(i).ToString
            End If
        Next
        qry = qry & ") values ("
        Dim nowval As String
        For i = 1 To Vallst.Count - 1
            nowval = Vallst.Item(i).ToString
            ' Dates become yyyy-MM-dd HH:mm:ss text, and the type check below still sees DateTime,
            ' so they are quoted like strings.
            If TypeOf Vallst.Item(i) Is DateTime Then nowval = Format(Vallst.Item(i), "yyyy-MM-dd HH:mm:ss")
            If (i = 1) Then
                If (Vallst.Item(i).GetType.Name = "String" Or Vallst.Item(i).GetType.Name = "DateTime") Then
                    ' Single quotes are doubled to keep the literal intact. Strings and dates are
                    ' also trimmed here, unlike in MakeUpdateQuery.
                    qry = qry & "'" & Trim$(Replace(nowval, "'", "''")) & "'"
                Else
                    qry = qry & nowval
                End If
            Else
                If (Vallst.Item(i).GetType.Name = "String" Or Vallst.Item(i).GetType.Name = "DateTime") Then
                    qry = qry & ",'" & Trim$(Replace(nowval, "'", "''")) & "'"
                Else
                    qry = qry & "," & nowval
                End If
            End If
        Next
        qry = qry & ")"
        con = New Connection
        Dim res As Integer = con.ExecuteCommand(qry)
        Return res
    End Function
    ''' <summary>
    ''' Blank filter and sort strings are left out; for example, ("tItem", "", "Code") gives select
    ''' * from tItem order by Code. A failure in ExecuteQuery comes back as Nothing.
    ''' </summary>
    Public Shared Function MakeSelectQuery(ByVal TBLName As String, ByVal FLTR As String, ByVal Srt As String) As DataSet
        Dim qry As String = "select * from " & TBLName
        If (Trim(FLTR) = "") Then
        Else
            qry = qry & " where " & FLTR
        End If
        If (Trim(Srt) = "") Then
        Else
            qry = qry & " order by " & Srt
        End If

        con = New Connection
        Dim res As DataSet = con.ExecuteQuery(qry)
        Return res
    End Function
    ''' <summary>
    ''' Builds Update T set f1 = v1,f2 = v2 with an optional where clause, using the same quoting as
    ''' MakeInsertQuery. Returns ExecuteCommand's count, or -1.
    ''' </summary>
    Public Shared Function MakeUpdateQuery(ByVal TBLName As String, ByVal FLDLst As ArrayList, ByVal ValLst As ArrayList, ByVal FLTR As String) As Integer
        Dim flg As Boolean = True
        Dim i As Integer
        Dim qry As String = ""
        qry = "Update " & TBLName & " set "
        For i = 1 To FLDLst.Count - 1
            ' Dates are replaced inside the caller's ValLst by their formatted string, so the list
            ' changes after the call; the String check below then quotes them.
            If TypeOf ValLst.Item(i) Is DateTime Then ValLst.Item(i) = Format(ValLst.Item(i), "yyyy-MM-dd HH:mm:ss")
            If (i = 1) Then
                If (ValLst.Item(i).GetType.Name = "String" Or ValLst.Item(i).GetType.Name = "DateTime") Then
                    qry = qry & FLDLst.Item(i).ToString & " = " & "'" & Replace(ValLst.Item(i).ToString, "'", "''") & "'"
                Else
                    qry = qry & FLDLst.Item(i).ToString & " = " & ValLst.Item(i).ToString
                End If
            Else
                If (ValLst.Item(i).GetType.Name = "String" Or ValLst.Item(i).GetType.Name = "DateTime") Then
                    qry = qry & "," & FLDLst.Item(i).ToString & " = " & "'" & Replace(ValLst.Item(i).ToString, "'", "''") & "'"
                Else
                    qry = qry & "," & FLDLst.Item(i).ToString & " = " & ValLst.Item(i).ToString
                End If
            End If

        Next
        If (Trim(FLTR) = "") Then
        Else
            qry = qry & " where " & FLTR
        End If
        con = New Connection
        Dim res As Integer = con.ExecuteCommand(qry)
        Return res
    End Function
    ''' <summary>
    ''' Prefixes QName with "Select * from ", which Connection.SavedQuery strips again to find the
    ''' stored SQL. lArl holds alternating parameter names and values.
    ''' </summary>
    Public Shared Function MakeQuery(ByVal QName As String, ByVal lArl As ArrayList) As DataSet
        Dim qry As String = "Select * from " & QName
        con = New Connection
        Dim res As DataSet = con.ExecuteSP(qry, lArl)
        Return res
    End Function
    Public Shared Function InsertQuery(ByVal dt As DataTable, ByVal fldlst As ArrayList, ByVal vallst As ArrayList, ByVal TblName As String) As Integer
        con = New Connection
        Dim qry, anticatchno As String
        Dim fld As String
        Dim i As Integer
        qry = ""

        qry = "Insert into " & TblName & "("

        For i = 1 To fldlst.Count - 1
            If i = 1 Then
                qry = qry & fldlst.Item(i).ToString
            Else
                qry = qry & "," & fldlst.Item(i).ToString
            End If
        Next
        qry = qry & ") values ("
        For i = 1 To fldlst.Count - 1
            If i = 1 Then
                qry = qry & "@" & fldlst.Item(i).ToString
            Else
                qry = qry & ",@" & fldlst.Item(i).ToString
            End If
        Next
        qry = qry & ")"
        InsertQuery = con.ExecuteDataTableInsert(dt, fldlst, vallst, qry)
    End Function
    ''' <summary>
    ''' Builds the Update text with each field set to its own name, adds the filter if it is not
    ''' blank, and passes it with the DataTable to ExecuteDataTableUpdate. Returns that method's row
    ''' count, or -1.
    ''' </summary>
    Public Shared Function UpdateQuery(ByVal dt As DataTable, ByVal fldlst As ArrayList, ByVal vallst As ArrayList, ByVal TblName As String, ByVal fltr As String) As Integer
        con = New Connection
        Dim qry, anticatchno As String
        Dim fld As String
        Dim i As Integer
        qry = ""
        qry = "Update " & TblName & " set "
        For i = 1 To fldlst.Count - 1
            If i = 1 Then
                qry = qry & fldlst.Item(i).ToString & " = " & fldlst.Item(i).ToString
            Else
                qry = qry & "," & fldlst.Item(i).ToString & " = " & fldlst.Item(i).ToString
            End If
        Next
        If (Trim(fltr) = "") Then
        Else
            qry = qry & " where " & fltr
        End If
        UpdateQuery = con.ExecuteDataTableUpdate(dt, fldlst, vallst, qry)

    End Function

    ''' <summary>
    ''' An empty fltr gives delete from tblname with no where clause, which removes every row.
    ''' </summary>
    Public Shared Function MakeDeleteQuery(ByVal tblname As String, ByVal fltr As String) As Integer
        con = New Connection
        Dim cmdText As String = ""
        cmdText = "delete from " & tblname
        If (fltr = "") Then
        Else
            cmdText = cmdText & " where " & fltr
        End If
        MakeDeleteQuery = con.ExecuteCommand(cmdText)

    End Function
    ''' <summary>
    ''' Passes qname to ExecuteDeleteQuery, which resolves it through SavedQuery and binds larl as
    ''' name/value pairs.
    ''' </summary>
    Public Shared Function SpDeleteQuery(ByVal qname As String, ByVal larl As ArrayList) As Integer
        con = New Connection
        Dim cmdText As String = ""
        cmdText = qname
        SpDeleteQuery = con.ExecuteDeleteQuery(qname, larl)

    End Function
End Class
