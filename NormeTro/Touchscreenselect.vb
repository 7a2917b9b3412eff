''' <summary>
''' A touch-friendly picker that shows one selected string from a list in a text box, with up to two
''' neighbouring entries on each side shown as clickable labels. Setting Items, SelectedItem or
''' SelectedIndex, clicking a label, turning the mouse wheel or typing a matching entry all update
''' the shared selected field. Each of these paths then calls refresh_view, which redraws the text
''' box and the four labels from p_list. Every change to the text box raises TextChange.
''' </summary>
Public Class Touchscreenselect
    Public Event TextChange()
    Private p_list As New List(Of String)
    Private selected As String = Nothing
    Public Property Items() As List(Of String)
        Get
            Return p_list
        End Get
        Set(ByVal value As List(Of String))
            If Not value Is Nothing Then
                p_list = value
                If selected = Nothing Then
                    If p_list.Count = 0 Then
                    Else
                        ' Count / 2 gives a Double, which is rounded to an index. With 4 items
                        ' that is 2, with 3 items 1.5 becomes 2, and with 5 items 2.5 becomes 2.
                        selected = p_list.Item(p_list.Count / 2)
                    End If
                End If
                ' A selection that was kept from an older list but is missing from the new one is
                ' moved to the middle entry. With an empty list the old value stays.
                If Not p_list.Contains(selected) Then
                    If p_list.Count = 0 Then
                    Else
                        selected = p_list.Item(p_list.Count / 2)
                    End If
                End If
                ' The autocomplete source is rebuilt so that typing suggests only the current
                ' entries.
                Me.txt_selected.AutoCompleteCustomSource.Clear()
                For Each item As String In p_list
                    Me.txt_selected.AutoCompleteCustomSource.Add(item)
                Next
            End If
            refresh_view()
        End Set
    End Property
    Public Property SelectedItem() As String
        Get
            Return selected
        End Get
        Set(value As String)
            ' A value that is not in the list, such as the blank text of an end label, is ignored.
            If p_list.Contains(value) Then
                selected = value
                refresh_view()
            End If
        End Set
    End Property
    Public Property SelectedIndex() As Integer
        Get
            Return p_list.IndexOf(selected)
        End Get
        Set(value As Integer)
            Try
                ' An out-of-range index makes Item throw. The exception is caught, so the
                ' selection stays unchanged.
                selected = p_list.Item(value)
                refresh_view()
            Catch ex As Exception
            End Try

        End Set
    End Property
    Public Overrides Property Text() As String
        Get
            Return Me.txt_selected.Text
        End Get
        Set(ByVal value As String)
            Me.txt_selected.Text = value
        End Set
    End Property

    ''' <summary>
    ''' Fills each neighbour label with the entry at offsets -1, -2, +1 and +2 from the selected
    ''' index. An offset past either end of the list throws and blanks that label. For example, at
    ''' index 0 both minus labels are empty.
    ''' </summary>
    Public Sub refresh_view()
        ' Mono raises TextChanged when Nothing replaces "", before the owner's fields are set.
        If Me.txt_selected.Text <> selected Then Me.txt_selected.Text = selected
        ' The Tag stores the index so the offsets below can be worked out from it.
        Me.txt_selected.Tag = p_list.IndexOf(Me.SelectedItem)
        Try
            Me.lbl_opt_min_1.Text = p_list.Item(CInt(Me.txt_selected.Tag) - 1)
            Me.lbl_opt_min_1.Tag = CInt(Me.txt_selected.Tag) - 1
        Catch ex As Exception
            Me.lbl_opt_min_1.Text = ""
        End Try
        Try
            Me.lbl_opt_min_2.Text = p_list.Item(CInt(Me.txt_selected.Tag) - 2)
            Me.lbl_opt_min_2.Tag = CInt(Me.txt_selected.Tag) - 2
        Catch ex As Exception
            Me.lbl_opt_min_2.Text = ""
        End Try

        Try
            Me.lbl_opt_plus_1.Text = p_list.Item(CInt(Me.txt_selected.Tag) + 1)
            Me.lbl_opt_plus_1.Tag = CInt(Me.txt_selected.Tag) + 1
        Catch ex As Exception
            Me.lbl_opt_plus_1.Text = ""
        End Try

        Try
            Me.lbl_opt_plus_2.Text = p_list.Item(CInt(Me.txt_selected.Tag) + 2)
            Me.lbl_opt_plus_2.Tag = CInt(Me.txt_selected.Tag) + 2
        Catch ex As Exception
            Me.lbl_opt_plus_2.Text = ""
        End Try
    End Sub

    Private Sub lbl_opt_Click(sender As System.Object, e As System.EventArgs) Handles lbl_opt_min_1.Click, lbl_opt_min_2.Click, lbl_opt_plus_1.Click, lbl_opt_plus_2.Click
        Dim ctl As Label = sender
        ' A blank label (past a list end) is no entry, so the selection stays.
        SelectedItem = ctl.Text
        refresh_view()
    End Sub
    Private Sub txt_selected_Click(sender As System.Object, e As System.EventArgs) Handles txt_selected.Click
        ' Selecting all the text lets a tap followed by typing replace the whole entry.
        Me.txt_selected.SelectAll()
    End Sub
    Private Sub txt_selected_TextChanged(sender As System.Object, e As System.EventArgs) Handles txt_selected.TextChanged
        ' Partial text that does not match an entry leaves the selection as it is, but TextChange
        ' is still raised.
        If p_list.Contains(Me.txt_selected.Text) Then
            selected = Me.txt_selected.Text
            refresh_view()
        End If

        RaiseEvent TextChange()

    End Sub
    Private Sub Touchscreenselect_BackColorChanged(sender As System.Object, e As System.EventArgs) Handles Me.BackColorChanged
        Me.txt_selected.BackColor = Me.BackColor
    End Sub
    Private Sub Touchscreenselect_FontChanged(sender As System.Object, e As System.EventArgs) Handles Me.FontChanged
        ' The text box font is kept 5 points larger than the control's own font.
        Me.txt_selected.Font = New Font(Me.Font.FontFamily, Me.Font.Size + 5)
    End Sub
    Private Sub Touchscreenselect_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
        Me.refresh_view()
    End Sub
    ''' <summary>
    ''' Records when the last wheel step was accepted.
    ''' </summary>
    Private time As Date

    Private Sub WheelScroll(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseWheel, txt_selected.MouseWheel, lbl_opt_min_1.MouseWheel, lbl_opt_min_2.MouseWheel, lbl_opt_plus_1.MouseWheel, lbl_opt_plus_2.MouseWheel, TableLayoutPanel1.MouseWheel
        ' Events arriving within 200 ms of the last accepted step are dropped, so one flick moves
        ' only one entry.
        If Now.Subtract(time).TotalMilliseconds > 200 Then
            time = Now
            ' A negative delta moves to the next entry and any other delta moves to the previous
            ' one. At either end of the list the neighbour label is blank, so no move is made.
            Select Case e.Delta
                Case Is <= -1
                    SelectedItem = lbl_opt_plus_1.Text
                    refresh_view()
                Case Is >= -1
                    SelectedItem = lbl_opt_min_1.Text
                    refresh_view()
            End Select
        End If
    End Sub

End Class
