Namespace MinoLix.Web

    Public Class DeviceDetector

        ''' <summary>
        ''' Tokens are matched as substrings ignoring case, so "Mobi" also catches any agent
        ''' containing "Mobile".
        ''' </summary>
        Private Shared ReadOnly MobileTokens() As String = {"Mobi", "iPhone", "iPod", "Android", "BlackBerry", "Opera Mini", "Windows Phone", "IEMobile"}

        Public Function IsMobileDevice(ByVal userAgent As String) As Boolean
            For Each token As String In MobileTokens
                ' Returns at the first hit; userAgent must not be Nothing, since IndexOf is called
                ' on it.
                If userAgent.IndexOf(token, StringComparison.OrdinalIgnoreCase) >= 0 Then Return True
            Next
            Return False
        End Function

    End Class

End Namespace
