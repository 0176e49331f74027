Public Class HelpTests

    <Fact>
    Sub HelpHelp_OpensTheHelp_EveryLinkCanBeClicked_AndCloseClosesIt()
        ' Mono's WebBrowser has no engine here and shows no page, so the pages are not read back.
        Ui.Run(Sub()
                   Dim m = OpenMain()
                   m.HelpToolStripMenuItem1.PerformClick()
                   Dim h = Forms.help
                   Assert.True(h.Visible)
                   For Each link In {h.lbl_Intro, h.lbl_SelImages, h.lbl_Dest, h.lbl_Resize, h.lbl_AddText, h.lbl_Conv, h.lbl_Notes}
                       Raise(link, "OnClick", EventArgs.Empty)
                   Next
                   h.tb_Close.PerformClick()
                   Assert.True(h.IsDisposed)
               End Sub)
    End Sub
End Class
