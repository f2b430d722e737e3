' Supplies a certificate validation callback that accepts a server certificate only when the
' runtime reported no SSL policy errors, whatever the sender, certificate or chain.
Imports System.Security.Cryptography
Imports System.Security.Cryptography.X509Certificates

Public Class CertificateOverride
    Function RemoteCertificateValidationCallback( _
            ByVal sender As Object, _
            ByVal certificate As X509Certificate, _
            ByVal chain As X509Chain, _
            ByVal sslPolicyErrors As System.Net.Security.SslPolicyErrors) _
            As Boolean
        Return sslPolicyErrors = System.Net.Security.SslPolicyErrors.None
    End Function
End Class
