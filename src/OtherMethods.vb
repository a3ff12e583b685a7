Imports System.Windows.Forms


Module OtherMethods
    Private PF As PopupForm
    Private PM As FormAwal
    Public Sub ExitApplication()
        Application.Exit()
    End Sub

    Public Sub ShowDialog()
        If PF IsNot Nothing AndAlso Not PF.IsDisposed Then
            ' Form is already open.
        Else
            Dim closedByUser As Boolean = False
            PF = New PopupForm()
            ' Display the new form.
            PF.ShowDialog()
            closedByUser = (PF.DialogResult = Windows.Forms.DialogResult.Abort)
            PF = Nothing
            If closedByUser Then
                Application.Exit()
            End If
        End If
        ' If closed by user click exit form application.

    End Sub
    Public Sub ShowDialogMain()
        If PM IsNot Nothing AndAlso Not PM.IsDisposed Then
            ' Form is already open.
        Else
            Dim closedByUser As Boolean = False
            PM = New FormAwal()
            ' Display the new form.
            PM.ShowDialog()
            closedByUser = (PM.DialogResult = Windows.Forms.DialogResult.Abort)
            PM = Nothing
        End If

    End Sub
End Module
