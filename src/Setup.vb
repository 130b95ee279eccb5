''' <summary>
''' Lets a user view and change the connection and feature settings held in My.Settings. Setup_Load
''' copies every stored value into its text box or check box each time the dialog opens. OK writes
''' all of them back, saves them and closes the dialog with OK. Cancel closes it with Cancel and
''' leaves the settings untouched, so the edits are lost and the next open shows the saved values
''' again.
''' </summary>
Public Class Setup

    Private Sub Setup_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Shows the current settings each time the dialog opens.
        With My.Settings
            TextBoxSystem.Text = .System
            TextBoxUser.Text = .User
            TextBoxPassword.Text = .Password
            TextBoxDataLib.Text = .DataLib
            TextBoxDataiASP.Text = .DataiASP
            TextBoxPrefix.Text = .Prefix
            CheckBoxPayroll.Checked = .Payroll
            CheckBoxEmail.Checked = .Email
            CheckBoxAR.Checked = .AR
            CheckBoxGrain.Checked = .Grain
            CheckBoxMR.Checked = .MR
            CheckBoxAP.Checked = .AP
            CheckBoxPRE.Checked = .PRE
            CheckBoxPositivePay.Checked = .PositivePay
            CheckBoxCoBank.Checked = .CoBank
        End With
    End Sub

    Private Sub ButtonOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOK.Click
        With My.Settings
            .System = TextBoxSystem.Text
            .User = TextBoxUser.Text
            .Password = TextBoxPassword.Text
            .DataLib = TextBoxDataLib.Text
            .DataiASP = TextBoxDataiASP.Text
            .Prefix = TextBoxPrefix.Text
            .Payroll = CheckBoxPayroll.Checked
            .Email = CheckBoxEmail.Checked
            .AR = CheckBoxAR.Checked
            .Grain = CheckBoxGrain.Checked
            .MR = CheckBoxMR.Checked
            .AP = CheckBoxAP.Checked
            .PRE = CheckBoxPRE.Checked
            .PositivePay = CheckBoxPositivePay.Checked
            .CoBank = CheckBoxCoBank.Checked
            ' Save persists the values, so they survive a restart or a call to Reload, not just
            ' the current session.
            .Save()
        End With
        ' Setting DialogResult on a modal form closes it and returns this result to ShowDialog.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
    End Sub

    Private Sub ButtonCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCancel.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
    End Sub

End Class
