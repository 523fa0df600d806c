Class GlobalClass
    ''' <summary>
    ''' Shows the registration form modally.
    ''' </summary>
    Friend Shared Sub ShowRegistrationForm(ByVal registrationForm As Form)
        registrationForm.ShowDialog()
    End Sub
End Class
