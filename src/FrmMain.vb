''' <summary>
''' Toolbar and shortcut buttons reuse the menu handlers, so each function opens through one code
''' path.
''' </summary>
Public Class FrmMain
    Private db As Database
    Private idv As DataView
    Private JBview As DataView
    Private strLast$

    ''' <summary>
    ''' Runs once per process, before the first FrmMain is created or any shared member is used, so
    ''' ZalbeRa.Startup has finished before the window exists.
    ''' </summary>
    Shared Sub New()
        ZalbeRa.Startup()
    End Sub

    Private Sub tsmCascade_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Only rearranges this form's MDI child windows.
        Me.LayoutMdi(MdiLayout.Cascade)
    End Sub

    Private Sub tsmTileH_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.LayoutMdi(MdiLayout.TileHorizontal)
    End Sub

    Private Sub tsmTileV_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.LayoutMdi(MdiLayout.TileVertical)
    End Sub

    Private Sub tsmArrIcons_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.LayoutMdi(MdiLayout.ArrangeIcons)
    End Sub

    Private Sub tsmExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    Private Sub tsbKSSH_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Passes Nothing for sender and e, so the menu handler must not read either argument; the
        ' other forwarding handlers below rely on the same rule.
        Call tsmKSHD_Click(Nothing, Nothing)
    End Sub

    Private Sub tsbHZXX_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Call tsmSHCX_Click(Nothing, Nothing)
    End Sub

    Private Sub tsbJHCX_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Call tsmZFPJCX_Click(Nothing, Nothing)
    End Sub

    Private Sub tsbYSKCX_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Call tsmYSGZL_Click(Nothing, Nothing)
    End Sub

    Private Sub tsbSYCX_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Call tsmYJZCX_Click(Nothing, Nothing)
    End Sub

    Private Sub tsbMadPrt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub btnKSSH_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Call tsmKSHD_Click(Nothing, Nothing)
    End Sub

    Private Sub btnJHCX_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Call tsmZFPJCX_Click(Nothing, Nothing)
    End Sub

    Private Sub btnHZXX_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Call tsmSHCX_Click(Nothing, Nothing)
    End Sub

    Private Sub btnYSKCX_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Call tsmYSGZL_Click(Nothing, Nothing)
    End Sub

    Private Sub tsbHuanHuo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Call tsmKZMB_Click(Nothing, Nothing)
    End Sub

End Class
