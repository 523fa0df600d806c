Imports Microsoft.Win32

Class GlobalRegistry
    'Sets up the object/registry structure for our Application information registration
    Friend Shared Function OpenRegistry() As RegistryKey ' Returns the product key, or Nothing on failure
        'Open the Current User Registry
        Dim Lregopen As RegistryKey = Registry.CurrentUser

        Try
            ' Open the Software key
            Lregopen = Lregopen.OpenSubKey("Software", True)
            If Lregopen Is Nothing Then Return Nothing

            ' Open the company Subkey
            Dim Lsobj As Object = Lregopen.OpenSubKey(GlobalVariables.super_category, True)
            If Lsobj Is Nothing Then
                'If the company Subkey is not available
                Lsobj = Lregopen.CreateSubKey(GlobalVariables.super_category)
            End If

            If Lsobj Is Nothing Then Return Nothing
            ' From here the Finally block closes the company key, not the product key that is
            ' returned.
            Lregopen = Lsobj

            ' Open the ProductName key
            Lsobj = Lregopen.OpenSubKey(GlobalVariables.ProductRegistryKey, True)
            If Lsobj Is Nothing Then
                'If Product Subkey is not available
                Lsobj = Lregopen.CreateSubKey(GlobalVariables.ProductRegistryKey)
            End If

            If Lsobj Is Nothing Then Return Nothing
            Return Lsobj
        Finally
            If Lregopen IsNot Nothing Then
                ' Closes only the parent key held last. The product key being returned stays open,
                ' and the caller must close it.
                Lregopen.Close()
            End If
        End Try
    End Function
End Class
