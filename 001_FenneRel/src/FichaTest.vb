Public Class FichaTest
    Dim myBoard As myBoards

    Public Sub New()
        ' Created first because InitializeComponent starts Timer1, whose Tick reads myBoard. The
        ' boards are the program's own boards file, the one Globales.boards reads.
        Me.myBoard = New myBoards(My.Application.Info.DirectoryPath & ay.dsk())
        InitializeComponent()
    End Sub

    Private Sub FichaTest_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        myBoard.ComStart()
        Me.ComboBox1.Items.Clear()
        Me.ComboBox1.Items.AddRange(myBoard.getBoardsNameList)
    End Sub

    ''' <summary>
    ''' The screen's own connection loops end with it.
    ''' </summary>
    Private Sub FichaTest_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        myBoard.ComEnd()
    End Sub

    Private Sub b1_Click(sender As Object, e As EventArgs) Handles b1.Click

    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Try
            ' With no boards ElementAt(0) throws and the button keeps its last text and colour.
            Me.b1.Text = myBoard.Boards.ElementAt(0).Name
            If myBoard.Boards.ElementAt(0).Status = True Then
                Me.b1.ColorGeneral = Color.Green
            Else
                Me.b1.ColorGeneral = Color.Red
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs)
    End Sub

    ''' <summary>
    ''' Handles ComboBox1: its index is used as a position in Boards, so the name list must keep
    ''' that order.
    ''' </summary>
    Private Sub ComboBox2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedIndexChanged
        Try
            ComboBox2.Items.Clear()
            ComboBox2.Items.AddRange(myBoard.Boards.ElementAt(ComboBox1.SelectedIndex).getRelesNameList())
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Try
            ' Indexes are -1 when nothing is chosen; errors are shown to the user.
            myBoard.setOn(ComboBox1.SelectedIndex, ComboBox2.SelectedIndex)
        Catch ex As Exception
            MessageBox.Show(ex.Message)

        End Try
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Try
            myBoard.setOff(ComboBox1.SelectedIndex, ComboBox2.SelectedIndex)
        Catch ex As Exception
            MessageBox.Show(ex.Message)

        End Try
    End Sub
End Class
