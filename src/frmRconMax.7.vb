' Sets up the two read-only grids for chat records and player slots, each bound to a form-level
' DataTable built from DataColumn fields held on the form. For each grid, the method clears the
' table's columns, names and re-adds the same column objects, binds the table, and then styles the
' grid columns that the binding created. The players table is then filled with 64 placeholder
' rows, one per slot. Other code can rely on those fixed slot rows, since users cannot sort, add
' or delete rows.
Partial Public Class frmRconMax
    Inherits System.Windows.Forms.Form

    Private Sub Set_Up_Lcm_Data_Grids()
        ' Both grids start with the same background colour, taken from MyColourDataCleanBG.
        dgvLcmChatData.DefaultCellStyle.BackColor = MyColourDataCleanBG
        dgvLcmPlayers.DefaultCellStyle.BackColor = MyColourDataCleanBG

        ' settings for lcm chat datagridview
        With dtLcmChat
            ' Clearing first lets this method run again safely: the same DataColumn objects are
            ' re-added each time, and adding a column that already belongs to the table would
            ' throw.
            .Columns.Clear()
            ' set columns names here and the then also need to add to table
            dcLcmChatC1.ColumnName = "Date"
            dcLcmChatC2.ColumnName = "Rec"
            dcLcmChatC3.ColumnName = "Slot"
            dcLcmChatC4.ColumnName = "Player"
            dcLcmChatC5.ColumnName = "Bad"
            dcLcmChatC6.ColumnName = "Infraction"
            dcLcmChatC7.ColumnName = "Chat"

            ' The add order sets the table's column order and the grid's initial display order:
            ' Date, Rec, Slot, Player, Bad, Infraction, Chat.
            .Columns.Add(dcLcmChatC1)
            .Columns.Add(dcLcmChatC2)
            .Columns.Add(dcLcmChatC3)
            .Columns.Add(dcLcmChatC4)
            .Columns.Add(dcLcmChatC5)
            .Columns.Add(dcLcmChatC6)
            .Columns.Add(dcLcmChatC7)

            ' Binding makes the grid create its columns from the table, with matching names; the
            ' by-name lookups that follow depend on this step having happened first.
            dgvLcmChatData.DataSource = dtLcmChat
            With dgvLcmChatData
                .Columns("Date").AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
                .Columns("Rec").AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
                .Columns("Slot").Width = 35
                .Columns("Player").Width = 100
                .Columns("Bad").AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
                .Columns("Chat").Width = 300
                .Columns("Infraction").AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells

                .Columns("Date").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                .Columns("Rec").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                .Columns("Slot").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                .Columns("Bad").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

                ' With sorting off on every column, rows keep the order in which code adds them to
                ' the table.
                .Columns("Date").SortMode = DataGridViewColumnSortMode.NotSortable
                .Columns("Rec").SortMode = DataGridViewColumnSortMode.NotSortable
                .Columns("Slot").SortMode = DataGridViewColumnSortMode.NotSortable
                .Columns("Player").SortMode = DataGridViewColumnSortMode.NotSortable
                .Columns("Bad").SortMode = DataGridViewColumnSortMode.NotSortable
                .Columns("Chat").SortMode = DataGridViewColumnSortMode.NotSortable
                .Columns("Infraction").SortMode = DataGridViewColumnSortMode.NotSortable

                .Columns("Date").Visible = True
                .Columns("Rec").Visible = True
                .Columns("Slot").Visible = True
                .Columns("Player").Visible = True
                .Columns("Bad").Visible = True
                .Columns("Chat").Visible = True
                .Columns("Infraction").Visible = True

                .Columns("Date").ReadOnly = True
                .Columns("Rec").ReadOnly = True
                .Columns("Slot").ReadOnly = True
                .Columns("Player").ReadOnly = True
                .Columns("Bad").ReadOnly = True
                .Columns("Chat").ReadOnly = True
                .Columns("Infraction").ReadOnly = True

                ' Users may drag columns into a new order here, unlike in the players grid, but
                ' every cell is read-only and rows cannot be added or deleted, so only code
                ' changes the data.
                .AllowUserToAddRows = False
                .AllowUserToDeleteRows = False
                .AllowUserToOrderColumns = True
                .MultiSelect = False
            End With
        End With

        ' ---------------------------------------------------
        ' settings for lcm players datagridview
        With dtLcmPlayers
            ' This is cleared for the same reason as the chat table: the field columns are
            ' re-added on every call.
            .Columns.Clear()
            ' set columns names here and the then also need to add to table
            dcLcmPlayerC1.ColumnName = "Slot"
            dcLcmPlayerC2.ColumnName = "Player"
            dcLcmPlayerC3.ColumnName = "Strikes"
            dcLcmPlayerC4.ColumnName = "GUID"
            dcLcmPlayerC5.ColumnName = "Greeting"
            dcLcmPlayerC6.ColumnName = "PlayerColour"
            dcLcmPlayerC7.ColumnName = "AddUpDate"
            dcLcmPlayerC8.ColumnName = "IsAdmin"

            ' The types are set while the columns are detached from the table. GUID, Greeting and
            ' PlayerColour get no type here, so they keep their existing type, which is String for
            ' a new DataColumn.
            dcLcmPlayerC1.DataType = Type.GetType("System.Int32")
            dcLcmPlayerC2.DataType = Type.GetType("System.String")
            dcLcmPlayerC3.DataType = Type.GetType("System.Int32")
            dcLcmPlayerC7.DataType = Type.GetType("System.Int32")
            dcLcmPlayerC8.DataType = Type.GetType("System.Int32")

            .Columns.Add(dcLcmPlayerC1)
            .Columns.Add(dcLcmPlayerC2)
            .Columns.Add(dcLcmPlayerC3)
            .Columns.Add(dcLcmPlayerC4)
            .Columns.Add(dcLcmPlayerC5)
            .Columns.Add(dcLcmPlayerC6)
            .Columns.Add(dcLcmPlayerC7)
            .Columns.Add(dcLcmPlayerC8)

            dgvLcmPlayers.DataSource = dtLcmPlayers
            With dgvLcmPlayers
                ' Slot, Player and Strikes get fixed pixel widths, while the remaining columns
                ' size to their content.
                .Columns("Slot").Width = 40
                .Columns("Player").Width = 100
                .Columns("Strikes").Width = 48
                .Columns("GUID").AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
                .Columns("Greeting").AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
                .Columns("PlayerColour").AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
                .Columns("AddUpDate").AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
                .Columns("IsAdmin").AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells

                ' Sorting is off and row add/delete is blocked, so the seeded order holds: the row
                ' at index N is slot N+1.
                .Columns("Slot").SortMode = DataGridViewColumnSortMode.NotSortable
                .Columns("Player").SortMode = DataGridViewColumnSortMode.NotSortable
                .Columns("Strikes").SortMode = DataGridViewColumnSortMode.NotSortable
                .Columns("GUID").SortMode = DataGridViewColumnSortMode.NotSortable
                .Columns("Greeting").SortMode = DataGridViewColumnSortMode.NotSortable
                .Columns("PlayerColour").SortMode = DataGridViewColumnSortMode.NotSortable
                .Columns("AddUpDate").SortMode = DataGridViewColumnSortMode.NotSortable
                .Columns("IsAdmin").SortMode = DataGridViewColumnSortMode.NotSortable

                .Columns("Slot").Visible = True
                .Columns("Player").Visible = True
                .Columns("Strikes").Visible = True
                .Columns("GUID").Visible = True
                .Columns("Greeting").Visible = True
                .Columns("PlayerColour").Visible = True
                .Columns("AddUpDate").Visible = True
                .Columns("IsAdmin").Visible = True

                .Columns("Slot").ReadOnly = True
                .Columns("Player").ReadOnly = True
                .Columns("Strikes").ReadOnly = True
                .Columns("GUID").ReadOnly = True
                .Columns("Greeting").ReadOnly = True
                .Columns("PlayerColour").ReadOnly = True
                .Columns("AddUpDate").ReadOnly = True
                .Columns("IsAdmin").ReadOnly = True

                .AllowUserToAddRows = False
                .AllowUserToDeleteRows = False
                ' Column reordering is off, and full-row selection makes a click select one whole
                ' player slot.
                .AllowUserToOrderColumns = False
                .MultiSelect = False
                .SelectionMode = DataGridViewSelectionMode.FullRowSelect
            End With
        End With

        Dim intLoopCount As Integer = 0
        ' This drops rows left by an earlier call, so the loop below leaves exactly 64 rows.
        dtLcmPlayers.Clear()

        'ui - load players grid here
        For intLoopCount = 1 To 64
            Dim myRowLcmPlayer As DataRow
            myRowLcmPlayer = dtLcmPlayers.NewRow()
            myRowLcmPlayer("Slot") = intLoopCount
            myRowLcmPlayer("Player") = ""
            ' Numeric columns get 0, and Player, GUID and PlayerColour get empty strings. Greeting
            ' gets the string "0" because its column holds text.
            myRowLcmPlayer("Strikes") = 0
            myRowLcmPlayer("GUID") = ""
            myRowLcmPlayer("Greeting") = "0"
            myRowLcmPlayer("PlayerColour") = ""
            myRowLcmPlayer("AddUpDate") = 0
            myRowLcmPlayer("IsAdmin") = 0
            dtLcmPlayers.Rows.Add(myRowLcmPlayer)
        Next intLoopCount

        ' The table was already bound above; this points the grid at the same table, now holding
        ' its 64 rows.
        dgvLcmPlayers.DataSource = dtLcmPlayers
    End Sub

End Class
