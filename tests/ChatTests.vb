' Chat contacts, my status and messages.
Imports Project
Imports VAXSIPUSERAGENTOCXLib

Public Class ChatTests

    <Fact>
    Sub ContactsStatusAndMessagesShowInTheChatFrames()
        ' The contact box still holds "bob" after the loop, which is what the plain Remove click
        ' below acts on.
        Using oForm As MainForm = OpenOnline()
            For Each sUserName As String In {"alice", "bob"}
                oForm.EditChatContact.Text = sUserName
                oForm.BtnAddChatContact.PerformClick()
            Next
            ' Remove uses the name in EditChatContact, so bob goes and alice stays.
            oForm.BtnRemoveChatContact.PerformClick()
            Assert.Equal({"alice"}, oForm.ListChatContact.Items.Cast(Of String)())
            ' Traced captures what the control writes to the console while the action runs; status
            ' index 1 must send Away.
            Assert.Contains("ChatSetMyStatus(Away)", Traced(Sub() oForm.ComboMyChatStatus.SelectedIndex = 1))
            oForm.EditSendChatUserName.Text = "alice"
            oForm.EditSendChatMsg.Text = "hello"
            Assert.Contains("ChatSendMessage(alice, hello)", Traced(AddressOf oForm.BtnSendChatMsg.PerformClick))
            ' A typing notice fills the label, and the next message from the same user clears it
            ' again.
            Network.Receive(oForm.VaxSIPUserAgentOCX, "typing alice")
            Assert.Equal("alice is typing", oForm.LabelChatTyping.Text)
            Network.Receive(oForm.VaxSIPUserAgentOCX, "chat alice hi there")
            ' Sent messages are listed as "Me to user: text" and received ones as "user: text", in
            ' the order they happened.
            Assert.Equal({"Me to alice: hello", "alice: hi there"}, oForm.ListChatMsg.Items.Cast(Of String)())
            Assert.Equal("", oForm.LabelChatTyping.Text)
            ' A status update is shown as "name (status)"; the update for bob adds nothing because
            ' bob is no longer a contact.
            Network.Receive(oForm.VaxSIPUserAgentOCX, "status alice Busy")
            Network.Receive(oForm.VaxSIPUserAgentOCX, "status bob Away")
            Assert.Equal({"alice (Busy)"}, oForm.ListChatContact.Items.Cast(Of String)())
            ' Removal still finds alice by name although her entry now reads "alice (Busy)".
            oForm.EditChatContact.Text = "alice"
            oForm.BtnRemoveChatContact.PerformClick()
            Assert.Empty(oForm.ListChatContact.Items)
        End Using
    End Sub

    <Fact>
    Sub MessageNeedsUserAndText()
        Using oForm As MainForm = OpenOnline()
            ' One click has no user name and the other has no message, so the prompt must be
            ' logged exactly twice and nothing is sent.
            oForm.EditSendChatMsg.Text = "hello"
            oForm.BtnSendChatMsg.PerformClick()
            oForm.EditSendChatUserName.Text = "alice"
            oForm.EditSendChatMsg.Text = ""
            oForm.BtnSendChatMsg.PerformClick()
            Assert.Equal(2, LogText(oForm).Split(vbLf).Count(Function(s) s = "Enter the user name and the message to send"))
            Assert.Empty(oForm.ListChatMsg.Items)
        End Using
    End Sub

    <Fact>
    Sub RemoveTakesTheContactOfThatNameOrIsLogged()
        ' This test never goes online, so contacts can be changed while offline.
        Using oForm As MainForm = OpenForm()
            For Each sUserName As String In {"alice smith", "alice"}
                oForm.EditChatContact.Text = sUserName
                oForm.BtnAddChatContact.PerformClick()
            Next
            ' The box holds "alice", and only the exact name is removed, not "alice smith", which
            ' merely starts with it.
            oForm.BtnRemoveChatContact.PerformClick()
            Assert.Equal({"alice smith"}, oForm.ListChatContact.Items.Cast(Of String)())
            oForm.EditChatContact.Text = "carol"
            ' A name that is not in the list is only logged and the list is left as it was.
            oForm.BtnRemoveChatContact.PerformClick()
            Assert.Contains("carol is not a chat contact", LogText(oForm))
            oForm.EditChatContact.Text = "alice smith"
            oForm.BtnRemoveChatContact.PerformClick()
            Assert.Empty(oForm.ListChatContact.Items)
        End Using
    End Sub

End Class
