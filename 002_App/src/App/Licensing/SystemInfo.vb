Imports System.Net.NetworkInformation
Imports System.Security.Cryptography
Imports System.Security.Cryptography.X509Certificates

Namespace App.Licensing
Friend Module SystemInfo

    ''' <summary>
    ''' Checks the file's Authenticode signature, and its certificate chain when checkChain is set.
    ''' Returns True when the check ran; valid is False for an unsigned or untrusted file.
    ''' </summary>
    Friend Function VerifyFileSignature(ByVal path As String, ByVal checkChain As Boolean, ByRef valid As Boolean) As Boolean
        Dim certificate As X509Certificate2
        valid = False
        Try
            certificate = New X509Certificate2(X509Certificate.CreateFromSignedFile(path))
        Catch ex As CryptographicException
            Return True
        End Try
        If checkChain Then
            Using chain As New X509Chain()
                valid = chain.Build(certificate)
            End Using
        Else
            valid = True
        End If
        Return True
    End Function

    ''' <summary>
    ''' A stable id of this machine: a hash of its name, processor count and network adapters' addresses.
    ''' </summary>
    Friend Function GetMachineId() As String
        Dim addresses As IEnumerable(Of String) = NetworkInterface.GetAllNetworkInterfaces().Select(Function(adapter) adapter.GetPhysicalAddress().ToString()).OrderBy(Function(address) address)
        Dim source As String = Environment.MachineName & "|" & Environment.ProcessorCount & "|" & String.Join("|", addresses)
        Using hash As SHA256 = SHA256.Create()
            Return BitConverter.ToString(hash.ComputeHash(Text.Encoding.UTF8.GetBytes(source))).Replace("-", "")
        End Using
    End Function

End Module
End Namespace
