Imports System.IO
Imports System.Net

''' <summary>
''' All license state is Shared, so one set of values serves the whole process. SetProductCode must
''' run before ValidateLicense or the query methods, because they read it.
''' </summary>
Friend NotInheritable Class LicenseValidator

#Region " // Class Declarations "

    ''' <summary>
    ''' Stays False, its Boolean default, until ValidateLicense or the IsExpired setter assigns it.
    ''' </summary>
    Private Shared m_IsExpired As Boolean
    Private Shared m_ProductCode As String
    ''' <summary>
    ''' Filled by ValidateLicense from the second field of the decrypted stored code. The query
    ''' methods send it as Code.
    ''' </summary>
    Private Shared m_ActivationCode As String

#End Region

#Region " // Register Properites "

    Public Shared Function IsExpired() As Boolean

        ' Return expiry status
        Return m_IsExpired

    End Function

    Public Shared Sub IsExpired(ByVal value As Boolean)

        ' Set expiry status
        m_IsExpired = value

    End Sub

    Public Shared Function GetProductCode() As String

        ' Return the product code
        Return m_ProductCode

    End Function

    Public Shared Sub SetProductCode(ByVal value As String)

        ' Set the product code
        m_ProductCode = value

    End Sub

    Public Shared Function GetActivationCode() As String

        ' Return the activation code
        Return m_ActivationCode

    End Function

    Public Shared Sub SetActivationCode(ByVal value As String)

        ' Set the activation code
        m_ActivationCode = value

    End Sub

    Public Shared Function GetMachineKey() As String

        Return BuildMachineKey()

    End Function

#End Region

#Region " // Register Functions "

    ''' <summary>
    ''' Every failure path, including an exception in any step, leaves m_IsExpired True. Only
    ''' reaching the end with a matching machine key sets it False.
    ''' </summary>
    Public Shared Sub ValidateLicense(ByVal sendRegistrationToServer As Boolean)

        Try
            ' Reads the unnamed default value of the product-code key. '#' comes back when either
            ' the key or the value is absent, and marks an unregistered install.
            Dim storedCode As String = RegistryStore.GetRegistryValue(m_ProductCode, "", "#", False)

            If storedCode = "#" Then
                m_IsExpired = True
                Return
            End If

            Dim data As String()

            If sendRegistrationToServer Then
                ' When asked, the server must confirm the stored code before the local check runs.
                Dim serverResponse As String = CStr(Postdata("", "POST", "" & storedCode, False))

                serverResponse = serverResponse.Substring(serverResponse.IndexOf("<reg>") + 8).Replace("</reg>", String.Empty)

                ' Any other text expires the license. A reply too short for the Substring throws
                ' into the Catch, which does the same.
                If serverResponse <> "True" Then
                    m_IsExpired = True
                    Return
                End If
            End If

            ' The decrypted code is split on carriage returns: field 1 is the activation code and
            ' field 2 the machine key it was issued for. Fewer than three fields throws and
            ' expires the license.
            data = GetNameAndCode(storedCode)

            m_ActivationCode = data(1)

            ' Ties the license to this hardware, because a different processor or baseboard serial
            ' yields a different key.
            If data(2) <> BuildMachineKey() Then
                m_IsExpired = True
                Return
            End If

            m_IsExpired = False
        Catch ex As Exception
            m_IsExpired = True
        End Try

    End Sub

    Private Shared Function BuildMachineKey() As String
        Return GetProcessorIdentifier() & GetDiskIdentifier()
    End Function

#Region " // Hardware IDs "

    Public Shared Function GetDiskIdentifier() As String

        Dim serial As String = String.Empty

        ' Despite the method's name, this reads SerialNumber from every Win32_BaseBoard instance
        ' and concatenates them in enumeration order.
        Dim query As New System.Management.SelectQuery("Win32_BaseBoard")
        Dim search As New System.Management.ManagementObjectSearcher(query)

        For Each info As System.Management.ManagementObject In search.[Get]()
            serial += info("SerialNumber").ToString()
        Next

        Return serial

    End Function

    Public Shared Function GetProcessorIdentifier() As String
        Dim UniqueID As String = String.Empty

        Dim query As New System.Management.SelectQuery("Win32_processor")
        Dim search As New System.Management.ManagementObjectSearcher(query)

        ' Each processor's UniqueID is appended, so a machine with two processors yields both IDs
        ' joined with no separator.
        For Each info As System.Management.ManagementObject In search.Get()
            UniqueID += info("UniqueID").ToString()
        Next

        Return UniqueID
    End Function

#End Region

    Private Shared Function GetNameAndCode(ByVal input As String) As String()

        Try
            ' Decrypt the input string into its parts
            Dim Crypto As New TripleDesCipher
            Dim Decrypted As String = Crypto.DecryptString(input)
            Return Decrypted.Split(ControlChars.Cr)


        Catch ex As Exception
            ' Three empty fields keep data(1) and data(2) indexable after a failed decryption.
            Return New String(2) {"", "", ""}
        End Try


    End Function

    ''' <summary>
    ''' Sends the product code, activation code and machine key as form fields. It returns the text
    ''' after the reg element, or 'Registering failed' when the request or the parsing throws.
    ''' </summary>
    Public Shared Function QueryLicenseStatus() As String

        Try
            ' Get server response
            Dim serverResponse As String = CStr(Postdata("", "POST", String.Format("Name={0}&Code={1}&MachineID={2}", m_ProductCode, m_ActivationCode, BuildMachineKey()), True))

            ' Parse out the response element
            serverResponse = serverResponse.Substring(serverResponse.IndexOf("<reg>") + 8).Replace("</reg>", String.Empty)

            ' Return the response
            Return serverResponse
        Catch ex As Exception
            Return "Registering failed"
        End Try

    End Function

    Public Shared Function QueryLicenseStatusStrict() As String

        Try
            ' Get server response
            Dim serverResponse As String = CStr(Postdata("https://www.license.example/image2pdf_checkregistration.php", "POST", String.Format("Name={0}&Code={1}&MachineID={2}", m_ProductCode, m_ActivationCode, BuildMachineKey()), False))

            ' Parse out the response element
            serverResponse = serverResponse.Substring(serverResponse.IndexOf("<reg>") + 8).Replace("</reg>", String.Empty)

            ' Return the response
            Return serverResponse
        Catch ex As Exception
            Return "Registering failed"
        End Try

    End Function

    Public Shared Sub ShowAboutDialog()

        '-> About dialog

        Dim MyAbout As New Image2PDF.AboutMS

        MyAbout.ShowDialog()

    End Sub

    ''' <summary>
    ''' Returns the response body as text. It returns 'Registering failed' when the ping or the
    ''' request fails, and an empty string for a response that arrives without status OK.
    ''' </summary>
    Private Shared Function Postdata(ByVal url As String, ByVal method As String, ByVal data As String, ByVal returnnull As Boolean) As Object
        Dim result As String = String.Empty
        Try
            '- Validate internet connectivity
            If My.Computer.Network.Ping("checkupdate.license.example", 1000) = False Then
                If returnnull Then
                    result = "Registering failed"
                Else
                    result = "Registering failed"
                End If
                ' Exit Try skips the request and falls through to Return with the failure text.
                Exit Try
            End If
            '- Submit the request handler
            Dim request As HttpWebRequest = DirectCast(WebRequest.Create(url), HttpWebRequest)
            request.Accept = "*/*"
            request.AllowAutoRedirect = True
            request.UserAgent = "http_requester/0.1"
            request.Timeout = 60000
            request.Method = method

            If request.Method = "POST" Then
                request.ContentType = "application/x-www-form-urlencoded"

                ' ASCII encoding turns any non-ASCII character in the form data into '?'.
                Dim encoding = New System.Text.ASCIIEncoding()

                Dim postBytes As Byte() = encoding.GetBytes(data)
                ' ContentLength has to be set before GetRequestStream, since the body length is
                ' fixed once writing starts.
                request.ContentLength = postBytes.Length

                Dim requestStream As Stream = request.GetRequestStream()
                requestStream.Write(postBytes, 0, postBytes.Length)
                requestStream.Close()
            End If

            Dim response As HttpWebResponse = DirectCast(request.GetResponse(), HttpWebResponse)

            ' Get the result
            If response.StatusCode = HttpStatusCode.OK Then
                Dim responseReader As New StreamReader(response.GetResponseStream())

                result = responseReader.ReadToEnd()
            End If

            response.Close()
        Catch ex As Exception
            If returnnull Then
                result = "Registering failed"
            Else
                result = "Registering failed"
            End If
        End Try
        Return result
    End Function

#End Region

End Class
