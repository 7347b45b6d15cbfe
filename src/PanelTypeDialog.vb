Public Class PanelTypeDialog
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' The OK button returns Yes, not OK, so the caller can tell it apart from BuFun104, which
        ' returns OK.
        Me.DialogResult = Windows.Forms.DialogResult.Yes
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        ' Cancel returns No instead of Cancel, and the caller reads it as a third distinct choice.
        Me.DialogResult = Windows.Forms.DialogResult.No
        Me.Close()
    End Sub

    Private Sub BuFun104_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BuFun104.Click
        ' This is the only button that returns OK.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub
End Class
