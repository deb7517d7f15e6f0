Namespace Common
''' <summary>
''' The open form of each kind: Main_Load sets Main, and the main form sets GenerateList and About
''' when it opens them; their FormClosing handlers set them back to Nothing.
''' </summary>
Friend Class Forms
    Friend Shared Main As Global.CreditCarder.Forms.Main
    Friend Shared GenerateList As Global.CreditCarder.Forms.GenerateList
    Friend Shared About As Global.CreditCarder.Forms.About
End Class

Friend Class Gui
    ''' <summary>
    ''' Shows the text in the main form's status bar.
    ''' </summary>
    Friend Shared Sub Status(ByVal text As String)
        Forms.Main.tssGeneral.Text = text
    End Sub
End Class
End Namespace
