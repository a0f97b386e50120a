''' <summary>
''' Edits the instrument's network settings: Load fills the boxes from currentIP, currentNM and
''' currentGW, and OK sends the edited text as IP, NM and GW commands through sendCommand. Both
''' buttons end in Close, which the FormClosing handler turns into Hide.
''' </summary>
Public Class LANSetting

    Private Sub okBttn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles okBttn.Click

        ' The three commands go out in this order, unvalidated, with no readback.
        sendCommand("IP " & staticIPAddress.Text)
        sendCommand("NM " & staticSubnet.Text)
        sendCommand("GW " & staticGateway.Text)
        Me.Close()

    End Sub

    Private Sub cancelBttn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cancelBttn.Click

        Me.Close()

    End Sub

    Private Sub LANSetting_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        ' Cancelling the close keeps this instance alive, so a later ShowDialog reuses it.
        If e.CloseReason = CloseReason.UserClosing Then
            e.Cancel = True
            Me.Hide()

        End If

    End Sub

    Private Sub LANSetting_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        staticIPAddress.Text = currentIP
        staticSubnet.Text = currentNM
        staticGateway.Text = currentGW
        Me.CenterToScreen()

    End Sub

End Class
