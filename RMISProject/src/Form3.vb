' Builds an in-memory "stud" table of five rows with columns name1, no1 and total, then passes it
' to DAL.InsertQuery with the field names and value array of a tStud.
Imports System.Data
Imports CommonControls
Imports RMISConstant

Public Class Form3

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click


        Dim dbcon As New Connection
        Dim st As New tStud

        Dim ds As New DataSet
        Dim dt As New DataTable
        dt.TableName = "stud"
        dt.Columns.Add("name1")
        dt.Columns.Add("no1")
        dt.Columns.Add("total")


        ' Codes 65 to 69 give Chr values A through E, so there is one row per letter.
        For i As Integer = 65 To 69
            Dim dr As DataRow
            dr = dt.NewRow
            dr("name1") = Chr(i)
            dr("no1") = 2
            dr("total") = 100
            dt.Rows.Add(dr)
            st.name1 = Chr(i)
            st.no1 = 2
            st.total = 100

Next

        DAL.InsertQuery(dt, st.FieldName, st.ToArray, "stud")
    End Sub
End Class
