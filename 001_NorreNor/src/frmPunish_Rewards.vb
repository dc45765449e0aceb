' Screen not finished yet (issue 13): the class its callers create, with the members they use.
Public Class frmPunish_Rewards
    Inherits BaseForm

    ' Globals.RewardsPunish: Reward or Punishs; it picks the mode and the open flag.
    Public Property intCat_Pun_Rew As Long?

    Public Sub New()
        Name = "frmPunish_Rewards"
    End Sub

    Private Sub frmPunish_Rewards_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        If intCat_Pun_Rew = Common.Globals.RewardsPunish.Reward Then
            GlobalCls.IsOpenRewards = False
        Else
            GlobalCls.IsOpenPunish = False
        End If
    End Sub
End Class
