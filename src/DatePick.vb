Public Class DatePick

    ''' <summary>
    ''' Set by the MR transfer before it shows the dialog: the picker then asks for a month.
    ''' </summary>
    Public MR As Boolean
    ''' <summary>
    ''' The picked date as yyyyMMdd, read after the dialog closes with OK.
    ''' </summary>
    Public DT As String

    Private Sub DatePick_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If MR Then
            Me.Text = "Pick a Month"
            DateTimePicker1.Format = DateTimePickerFormat.Custom
            DateTimePicker1.CustomFormat = "MMMM yyyy"
            DateTimePicker1.ShowUpDown = True
        Else
            Me.Text = "Pick a Date"
            DateTimePicker1.Format = DateTimePickerFormat.Long
            DateTimePicker1.ShowUpDown = False
        End If
    End Sub

    Private Sub DatePick_FormClosed(ByVal sender As System.Object, ByVal e As FormClosedEventArgs) Handles MyBase.FormClosed
        ' The dialog is shared, so the next caller asks for a whole date unless it sets MR again.
        MR = False
    End Sub

    Private Sub ButtonOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOK.Click
        DT = DateTimePicker1.Value.ToString("yyyyMMdd")
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
    End Sub

    Private Sub ButtonCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCancel.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
    End Sub

End Class
