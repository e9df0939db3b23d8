' Loads help content from the help2.mta Jet database under VersionPath into one DataSet, lists
' expression titles and FAQ questions, and shows the matching text when one is picked. Both
' handlers use the selected index as the row index, which holds because items are added in row
' order.
Option Explicit On

Public Class HowToUse

    ''' <summary>
    ''' Shared by Load and both selection handlers, which read it by index, so each Fill must run
    ''' before that table's SelectedIndex is set.
    ''' </summary>
    Dim DBsetdata As New DataSet()

    Private Sub HowToUse_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim DataAdapter As OleDb.OleDbDataAdapter
        Dim Connection As New OleDb.OleDbConnection("provider=microsoft.jet.oledb.4.0;data source=" & _
            VersionPath & "help2.mta")
        Dim i As Integer

        ' Sorting by title here keeps the list's item order identical to the table's row order.
        DataAdapter = New System.Data.OleDb.OleDbDataAdapter("select * from Expression order by title", Connection)
        DataAdapter.Fill(DBsetdata, "Expression")
        ListBox1.Items.Clear()
        If DBsetdata.Tables("Expression").Rows.Count > 0 Then
            For i = 0 To DBsetdata.Tables("Expression").Rows.Count - 1
                ListBox1.Items.Add(DBsetdata.Tables("Expression").Rows(i).Item("Title").ToString)
            Next
            ListBox1.SelectedIndex = 0 '這行會自動呼叫SelectionChanged()
        End If

        DataAdapter = New System.Data.OleDb.OleDbDataAdapter("select * from FAQ", Connection)
        DataAdapter.Fill(DBsetdata, "FAQ")
        ComboBox1.Items.Clear()
        If DBsetdata.Tables("FAQ").Rows.Count > 0 Then
            For i = 0 To DBsetdata.Tables("FAQ").Rows.Count - 1
                ComboBox1.Items.Add(DBsetdata.Tables("FAQ").Rows(i).Item("Q").ToString)
            Next
            ComboBox1.SelectedIndex = 0 '這行會自動呼叫SelectionChanged()
        End If

    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        Dim indx As Integer

        indx = ComboBox1.SelectedIndex
        ' SelectedIndex is -1 when nothing is selected, which would index outside the rows.
        If indx >= 0 Then
            TextBox1.Text = DBsetdata.Tables("FAQ").Rows(indx).Item("A")
        End If
    End Sub

    Private Sub ListBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox1.SelectedIndexChanged
        Dim indx As Integer

        indx = ListBox1.SelectedIndex
        If indx >= 0 Then
            TextBox2.Text = DBsetdata.Tables("Expression").Rows(indx).Item("Content")
        End If
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Opens help.aspx under HttpStr through the system's default handler.
        System.Diagnostics.Process.Start(HttpStr + "help.aspx")
    End Sub
End Class
