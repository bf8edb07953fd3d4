Imports System.Data.SqlClient

''' <summary>
''' A key-code box with a pop-up search list over one table. The user types a code, or presses the
''' "..." button (or F2) and picks a row; KeyChange is raised on a pick and when Enter is pressed.
''' Table and field names come from the calling code only; typed values are always parameters.
''' </summary>
Public Class TextBoxSearchPFRF

    Private sqlconn As SqlConnection
    Private keyField As String = ""
    Private displayFields As String = ""
    Private tableName As String = ""

    ''' <summary>
    ''' Raised with the code when the user picks a row or presses Enter in the box. Setting Text
    ''' from code does not raise it.
    ''' </summary>
    Public Event KeyChange(ByVal key As String)

    ''' <summary>
    ''' Sets the table the box searches; the list shows the key field only.
    ''' </summary>
    Public Sub InitControl(ByVal conn As SqlConnection, ByVal keyField As String, ByVal table As String)
        InitControl(conn, keyField, keyField, table)
    End Sub

    ''' <summary>
    ''' Sets the table the box searches and the fields its list shows (e.g. "GCODE, GNAME"). The
    ''' connection is shared with the screen and is opened and closed around each query.
    ''' </summary>
    Public Sub InitControl(ByVal conn As SqlConnection, ByVal keyField As String, ByVal displayFields As String, ByVal table As String)
        Me.sqlconn = conn
        Me.keyField = keyField.Trim
        Me.displayFields = If(displayFields Is Nothing OrElse displayFields.Trim = "", keyField, displayFields).Trim
        Me.tableName = table.Trim
    End Sub

    ''' <summary>
    ''' The inner code text box (screens set its BackColor).
    ''' </summary>
    Public ReadOnly Property PopUpTextBox() As TextBox
        Get
            Return Me.TbxKey
        End Get
    End Property

    ''' <summary>
    ''' The code text. Setting it does not raise KeyChange.
    ''' </summary>
    Public Overrides Property Text() As String
        Get
            If Me.TbxKey Is Nothing Then Return ""
            Return Me.TbxKey.Text
        End Get
        Set(ByVal value As String)
            ' The base constructor may set Text before the inner box exists.
            If Me.TbxKey IsNot Nothing Then
                Me.TbxKey.Text = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' True when the trimmed code exists in the table (SELECT COUNT(*) ... WHERE key = @KEY). The
    ''' connection is opened and closed here when it is closed.
    ''' </summary>
    Public ReadOnly Property IsDataExist() As Boolean
        Get
            If Me.sqlconn Is Nothing Then
                Return False
            End If

            Dim opened As Boolean = False
            Try
                If Me.sqlconn.State = ConnectionState.Closed Then
                    Me.sqlconn.Open()
                    opened = True
                End If
                Dim cmd As SqlCommand = Me.sqlconn.CreateCommand
                cmd.CommandText = "SELECT COUNT(*) FROM " & Me.tableName & " WHERE " & Me.keyField & " = @KEY"
                cmd.Parameters.AddWithValue("@KEY", Me.TbxKey.Text.Trim)
                Return Convert.ToInt64(cmd.ExecuteScalar()) > 0
            Catch ex As Exception
                MsgBox(ex.Message)
                Return False
            Finally
                If opened Then
                    Me.sqlconn.Close()
                End If
            End Try
        End Get
    End Property

    Private Sub TbxKey_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TbxKey.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            e.SuppressKeyPress = True
            RaiseEvent KeyChange(Me.TbxKey.Text.Trim)
        ElseIf e.KeyCode = Keys.F2 Then
            e.Handled = True
            ShowPopUp()
        End If
    End Sub

    Private Sub BtnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSearch.Click
        ShowPopUp()
    End Sub

    ''' <summary>
    ''' Shows the search list under the box; a picked row's key goes into the box and raises
    ''' KeyChange.
    ''' </summary>
    Private Sub ShowPopUp()
        If Me.sqlconn Is Nothing OrElse Me.tableName = "" Then
            Exit Sub
        End If

        Using frm As New SearchList(Me)
            frm.Location = Me.PointToScreen(New Point(0, Me.Height))
            If frm.ShowDialog(Me.FindForm) = DialogResult.OK Then
                Me.TbxKey.Text = frm.SelectedKey
                Me.TbxKey.Focus()
                RaiseEvent KeyChange(frm.SelectedKey)
            Else
                Me.TbxKey.Focus()
            End If
        End Using
    End Sub

    ''' <summary>
    ''' Reads the table's rows (each once): display fields, ordered by the key. A filter text matches any
    ''' display field with LIKE and is passed as @FIND.
    ''' </summary>
    Private Function LoadRows(ByVal filter As String) As DataTable
        Dim cmd As SqlCommand = Me.sqlconn.CreateCommand
        Dim sql As String = "SELECT DISTINCT " & Me.displayFields & " FROM " & Me.tableName
        If filter.Trim <> "" Then
            Dim conds As New List(Of String)
            For Each f As String In Me.displayFields.Split(","c)
                conds.Add(f.Trim & " LIKE @FIND")
            Next
            sql &= " WHERE " & String.Join(" OR ", conds.ToArray)
            cmd.Parameters.AddWithValue("@FIND", "%" & filter.Trim & "%")
        End If
        cmd.CommandText = sql & " ORDER BY " & Me.keyField

        Dim dt As New DataTable
        ' Fill opens and closes the connection itself when it is closed.
        Dim da As New SqlDataAdapter(cmd)
        da.Fill(dt)
        Return dt
    End Function

    ''' <summary>
    ''' The pop-up list: a filter box over a read-only grid. Enter or a double-click picks the
    ''' current row, Escape closes.
    ''' </summary>
    Private Class SearchList
        Inherits Form

        Private ReadOnly searchBox As TextBoxSearchPFRF
        Private WithEvents TbxFind As New TextBox
        Private WithEvents GridList As New DataGridView

        Public SelectedKey As String = ""

        Public Sub New(ByVal searchBox As TextBoxSearchPFRF)
            Me.searchBox = searchBox
            Me.Text = searchBox.tableName
            Me.FormBorderStyle = Windows.Forms.FormBorderStyle.SizableToolWindow
            Me.StartPosition = FormStartPosition.Manual
            Me.ShowInTaskbar = False
            Me.KeyPreview = True
            Me.Size = New Size(420, 320)

            Me.TbxFind.Dock = DockStyle.Top
            Me.GridList.Dock = DockStyle.Fill
            Me.GridList.ReadOnly = True
            Me.GridList.AllowUserToAddRows = False
            Me.GridList.AllowUserToDeleteRows = False
            Me.GridList.MultiSelect = False
            Me.GridList.RowHeadersVisible = False
            Me.GridList.SelectionMode = DataGridViewSelectionMode.FullRowSelect
            Me.GridList.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
            Me.Controls.Add(Me.GridList)
            Me.Controls.Add(Me.TbxFind)
        End Sub

        Private Sub SearchList_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
            Reload()
            Me.TbxFind.Focus()
        End Sub

        Private Sub Reload()
            Try
                Me.GridList.DataSource = Me.searchBox.LoadRows(Me.TbxFind.Text)
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
        End Sub

        Private Sub PickCurrent()
            Dim row As DataGridViewRow = Me.GridList.CurrentRow
            If row Is Nothing Then
                Exit Sub
            End If
            Dim dt As DataTable = TryCast(Me.GridList.DataSource, DataTable)
            Dim col As Integer = 0
            If dt IsNot Nothing AndAlso dt.Columns.Contains(Me.searchBox.keyField) Then
                col = dt.Columns(Me.searchBox.keyField).Ordinal
            End If
            Me.SelectedKey = Convert.ToString(row.Cells(col).Value).Trim
            Me.DialogResult = DialogResult.OK
        End Sub

        Private Sub TbxFind_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TbxFind.TextChanged
            Reload()
        End Sub

        Private Sub GridList_CellDoubleClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles GridList.CellDoubleClick
            If e.RowIndex >= 0 Then
                PickCurrent()
            End If
        End Sub

        Private Sub SearchList_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
            Select Case e.KeyCode
                Case Keys.Enter
                    e.Handled = True
                    e.SuppressKeyPress = True
                    PickCurrent()
                Case Keys.Escape
                    e.Handled = True
                    Me.DialogResult = DialogResult.Cancel
                Case Keys.Down
                    If Me.TbxFind.Focused Then
                        e.Handled = True
                        Me.GridList.Focus()
                    End If
            End Select
        End Sub
    End Class
End Class
