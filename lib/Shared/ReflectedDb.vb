' Shared source of the DLLs that the reception loads by file name (DllReflection): parameterized SQL on the
' connection the caller passes, a pick list and a small entry form. Compiled into each of those DLLs.
Imports System.Data
Imports System.Drawing
Imports System.Drawing.Printing
Imports System.Windows.Forms
Imports MySql.Data.MySqlClient

Friend Module ReflectedDb
    ''' <summary>Runs sql in schema db (or the current one) with @p0, @p1 ... bound to args.</summary>
    Function Sel(con As MySqlConnection, db As String, sql As String, ParamArray args() As Object) As DataTable
        Dim dt As New DataTable
        Run(con, db, sql, args, Sub(cmd) Call New MySqlDataAdapter(cmd).Fill(dt))
        Return dt
    End Function

    ''' <summary>Runs an INSERT/UPDATE/DELETE; returns the auto id of an insert.</summary>
    Function Exec(con As MySqlConnection, db As String, sql As String, ParamArray args() As Object) As Long
        Dim id As Long
        Run(con, db, sql, args, Sub(cmd)
                                    cmd.ExecuteNonQuery()
                                    id = cmd.LastInsertedId
                                End Sub)
        Return id
    End Function

    Private Sub Run(con As MySqlConnection, db As String, sql As String, args() As Object, body As Action(Of MySqlCommand))
        Dim before As String = con.Database
        If db <> "" AndAlso db <> before Then con.ChangeDatabase(db)
        Try
            Using cmd As New MySqlCommand(sql, con)
                For i As Integer = 0 To args.Length - 1
                    cmd.Parameters.AddWithValue("@p" & i, If(args(i), DBNull.Value))
                Next
                body(cmd)
            End Using
        Finally
            If before <> "" AndAlso con.Database <> before Then con.ChangeDatabase(before)
        End Try
    End Sub

    ''' <summary>
    ''' Shows rows of dt (columns as "column=caption") to pick from; search, when given, is called
    ''' with the typed text to reload the list. The picked row, or Nothing when cancelled.
    ''' </summary>
    Function Pick(title As String, dt As DataTable, columns As String(), Optional search As Func(Of String, DataTable) = Nothing,
                  Optional text As String = "", Optional location As Object = Nothing) As DataRow
        Using f As New Form With {.Text = title, .Size = New Size(560, 420), .StartPosition = FormStartPosition.CenterScreen,
                                  .KeyPreview = True, .MinimizeBox = False, .MaximizeBox = False, .ShowInTaskbar = False}
            Dim box As New TextBox With {.Dock = DockStyle.Top, .Text = text}
            Dim grid As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False, .AutoGenerateColumns = False,
                                               .SelectionMode = DataGridViewSelectionMode.FullRowSelect, .MultiSelect = False, .RowHeadersVisible = False}
            For Each c In columns
                Dim p = c.Split("="c)
                grid.Columns.Add(New DataGridViewTextBoxColumn With {.DataPropertyName = p(0), .HeaderText = p(1), .AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill})
            Next
            grid.DataSource = dt
            f.Controls.Add(grid)
            If search IsNot Nothing Then f.Controls.Add(box)
            If TypeOf location Is Point Then f.StartPosition = FormStartPosition.Manual : f.Location = location
            Dim picked As DataRow = Nothing
            Dim choose = Sub()
                             If grid.CurrentRow Is Nothing Then Return
                             picked = CType(grid.CurrentRow.DataBoundItem, DataRowView).Row
                             f.DialogResult = DialogResult.OK
                         End Sub
            AddHandler grid.CellDoubleClick, Sub(s, e) If e.RowIndex >= 0 Then choose()
            AddHandler f.KeyDown, Sub(s, e)
                                      If e.KeyCode = Keys.Escape Then f.DialogResult = DialogResult.Cancel
                                      If e.KeyCode <> Keys.Enter Then Return
                                      e.Handled = True : e.SuppressKeyPress = True
                                      If box.Focused AndAlso search IsNot Nothing Then grid.DataSource = search(box.Text) : grid.Focus() Else choose()
                                  End Sub
            If f.ShowDialog() <> DialogResult.OK Then Return Nothing
            Return picked
        End Using
    End Function

    ''' <summary>A form of labelled text boxes ("label=value"); the values entered, or Nothing when cancelled.</summary>
    Function Ask(title As String, ParamArray fields() As String) As String()
        Using f As New Form With {.Text = title, .FormBorderStyle = FormBorderStyle.FixedDialog, .StartPosition = FormStartPosition.CenterScreen,
                                  .MinimizeBox = False, .MaximizeBox = False, .ShowInTaskbar = False, .ClientSize = New Size(360, fields.Length * 30 + 50)}
            Dim boxes As New List(Of TextBox)
            For i As Integer = 0 To fields.Length - 1
                Dim p = fields(i).Split({"="c}, 2)
                f.Controls.Add(New Label With {.Text = p(0), .Location = New Point(10, 12 + i * 30), .AutoSize = True})
                Dim b As New TextBox With {.Text = p(1), .Location = New Point(140, 9 + i * 30), .Width = 210}
                boxes.Add(b) : f.Controls.Add(b)
            Next
            Dim ok As New Button With {.Text = "확인", .DialogResult = DialogResult.OK, .Location = New Point(190, fields.Length * 30 + 14)}
            Dim cancel As New Button With {.Text = "취소", .DialogResult = DialogResult.Cancel, .Location = New Point(275, fields.Length * 30 + 14)}
            f.Controls.AddRange({ok, cancel})
            f.AcceptButton = ok : f.CancelButton = cancel
            If f.ShowDialog() <> DialogResult.OK Then Return Nothing
            Return boxes.Select(Function(b) b.Text.Trim()).ToArray()
        End Using
    End Function

    ''' <summary>
    ''' Prints a one-page slip on the default printer: title centred in bold, then the lines; a line
    ''' "label<Tab>value" puts the value at the right edge. False (after a message) when printing fails.
    ''' </summary>
    Function PrintSlip(title As String, lines As IEnumerable(Of String)) As Boolean
        Using doc As New PrintDocument With {.DocumentName = title},
              font As New Font("Gulim", 10), bold As New Font("Gulim", 16, FontStyle.Bold)
            AddHandler doc.PrintPage, Sub(s, e)
                                          ' In points: Mono's printing places text in points whatever the page unit.
                                          e.Graphics.PageUnit = GraphicsUnit.Point
                                          Dim mb = e.MarginBounds, m As New RectangleF(mb.X * 0.72F, mb.Y * 0.72F, mb.Width * 0.72F, mb.Height * 0.72F), y As Single = m.Top
                                          e.Graphics.DrawString(title, bold, Brushes.Black, New RectangleF(m.Left, y, m.Width, bold.GetHeight(72.0F) + 4), New StringFormat With {.Alignment = StringAlignment.Center})
                                          y += bold.GetHeight(72.0F) * 2
                                          For Each l In lines
                                              Dim p = l.Split(vbTab(0))
                                              e.Graphics.DrawString(p(0), font, Brushes.Black, m.Left, y)
                                              If p.Length > 1 Then e.Graphics.DrawString(p(1), font, Brushes.Black, New RectangleF(m.Left, y, m.Width, font.GetHeight(72.0F) + 2), New StringFormat With {.Alignment = StringAlignment.Far})
                                              y += font.GetHeight(72.0F) + 4
                                          Next
                                      End Sub
            Try
                doc.Print()
                Return True
            Catch ex As Exception
                MessageBox.Show("출력하지 못했습니다." & vbCrLf & ex.Message, title, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            End Try
        End Using
    End Function
End Module
