' Prepares the POS setup window: on load it sizes and titles the form, refreshes setup values via
' loadsetups, shows only the main panel with all five panels docked to fill, and fills the bank
' and category pickers. Setup values reload each time the form becomes visible again.
Partial Public Class setupform
    Inherits System.Windows.Forms.Form

    Private Sub setupform_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.Height = 724
        Me.Width = 942
        Me.BringToFront()
        Me.Text = CurDir() & "\" & " POS - " & bizName

        Label47.Text = "Computer " & computer

        Call loadsetups()
        Me.Cursor = Cursors.Default


        mainpanel.Visible = True
        TotalPanel.Visible = False
        setupPanel.Visible = False
        invsetupPanel.Visible = False
        takSetPanel.Visible = False

        mainpanel.Dock = DockStyle.Fill
        setupPanel.Dock = DockStyle.Fill
        TotalPanel.Dock = DockStyle.Fill
        invsetupPanel.Dock = DockStyle.Fill
        takSetPanel.Dock = DockStyle.Fill


        LOADFile("bank.fil", 20, 8, bkln)
        For I = 1 To 20
            ' Each entry is labelled with its index, e.g. "3 - " then the name.
            bankCombo.Items.Add(I.ToString & " - " & bank0(I).bankname0)
        Next I

        ' Categories are listed only for indexes 101 to 150.
        For I = 101 To 150
            catCombo.Items.Add(I.ToString & " - " & cat0(I).catnam0)
        Next I

    End Sub

    Private Sub setupform_VisibleChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        ' Only showing the form triggers a reload, not hiding it.
        If Me.Visible = True Then

            Call loadsetups()

        End If

    End Sub

End Class
