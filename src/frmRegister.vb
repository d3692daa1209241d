''' <summary>
''' Works out the application's licence state from a key file beside the executable, and lets the
''' user register a new key online. On load, CheckKeyFile reads the file and fills key, keyDate,
''' daysLeft, registered and registeredTo. The load handler and the OK and Cancel buttons then
''' branch on the prefix of registered. A "QRDC|start|end" key is a dated trial, and any other key
''' must carry "FULL" in its third field. An unreadable or rejected key shows a message and ends the
''' whole application with End, as does closing the form while the state is UNREGISTERED.
''' </summary>
Public Class frmRegister
    Public fileName As String = Application.StartupPath & "\quickrdc.exe"
    Public prefsFile As String = Application.StartupPath & "\quickrdc.prefs"
    Public keyFile As String = Application.StartupPath & "\quickrdc.key"
    Public key As String
    Public daysLeft As String
    Public refreshClass As New Classes
    Private Counter As Integer
    Public registered As String
    Public registeredTo As String
    ''' <summary>
    ''' After a trial key is split on "|", index 1 holds the start date and index 2 the end date.
    ''' </summary>
    Public keyDate As Array


#Region "Form Events"
    Private Sub frmRegister_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


        ' This must run first, because registered stays Nothing until it does and the StartsWith
        ' calls below would throw.
        CheckKeyFile()



        If (registered.StartsWith("REGISTERED")) Then
            lblRegStatus.Text = "Registered"
        ElseIf (registered.StartsWith("UNREGISTERED")) Then
            lblRegStatus.ForeColor = Color.Red
            lblRegStatus.Text = "30 day trial expired"
        Else
            ' Only the LICENSED state reaches here, and disabling the group stops the user from
            ' entering another key.
            lblRegStatus.Text = "Registered to: " & My.Forms.frmRegister.registeredTo
            grpRegister.Enabled = False
        End If

    End Sub


    Private Sub llQuickRDC_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llQuickRDC.LinkClicked
        Process.Start("http://www.vendor-site.example/prices/")

    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' An expired trial leaves no usable state, so End stops the whole application instead of
        ' only closing this form.
        If (registered.StartsWith("UNREGISTERED")) Then
            End
        Else

            Me.Close()
        End If
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        If (registered.StartsWith("UNREGISTERED")) Then
            End
        Else

            Me.Close()
        End If
    End Sub
#End Region

#Region "Registration Check"

    Private Sub btnRegister_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRegister.Click
        Try


            If (ConnectivityChecker.checkConnection()) Then
                ' Keys of zero or one character are rejected before the service is called.
                If (txtKey.Text.Length > 1) Then

                    Dim tmpKey As String = Replace(txtKey.Text, vbCrLf, "")



                    If (tmpKey = String.Empty) Then
                        MsgBox("Invalid key!", MsgBoxStyle.Critical)
                        Exit Sub
                    End If

                    Dim ws As New quickrdcCheckkey.Service1()

                    'Use default cred of Proxy server
                    ws.Proxy = New System.Net.WebProxy()
                    ws.Proxy.Credentials = System.Net.CredentialCache.DefaultCredentials

                    ' A key counts as accepted only when the service returns exactly the string
                    ' that was sent; any other reply counts as invalid.
                    If (ws.CheckKey(txtKey.Text()) = txtKey.Text) Then ' one result returned
                        Dim sWriter As New System.IO.StreamWriter(My.Forms.frmRegister.keyFile)
                        sWriter.Write(txtKey.Text())
                        sWriter.Close()
                        ' The application ends straight after the file is rewritten, so the new
                        ' key is read by CheckKeyFile only on the next start.
                        MessageBox.Show("Registration successful, please restart QuickRDC", "Success!", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information, System.Windows.Forms.MessageBoxDefaultButton.Button1)

                        End
                    Else
                        MsgBox("Invalid key!", MsgBoxStyle.Critical)
                    End If
                Else
                    MsgBox("Please type in a valid key.", MsgBoxStyle.Critical)
                End If
            Else
                MessageBox.Show("Registration online server is currently unavailable, would you like to register a QuickRDC key offline?", "Register Offline?", System.Windows.Forms.MessageBoxButtons.OKCancel, System.Windows.Forms.MessageBoxIcon.Error, System.Windows.Forms.MessageBoxDefaultButton.Button1)
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try

    End Sub

    Public Sub CheckKeyFile()
        Try
            If (Not IO.File.Exists(keyFile)) Then
                MsgBox("Unable to verify registration", MsgBoxStyle.Critical)
                End
                Exit Sub
            Else
                ' Each pass overwrites key, so only the file's last line is used, and an empty
                ' file leaves key as Nothing.
                Dim lines() As String = System.IO.File.ReadAllLines(keyFile)
                For Each line As String In lines
                    key = line
                    key = Replace(key, vbCrLf, "")
                Next
                If (key Is Nothing) Then
                    MsgBox("Unable to verify registration", MsgBoxStyle.Critical)
                    End
                End If
                If (key.ToUpper.StartsWith("QRDC")) Then
                    keyDate = key.ToString.Split("|"c)

                    ' A "QRDC||" key has no start date, so a fresh trial is stamped and written
                    ' back to the file: started today, it ends 15 days later. A key with no "|" at
                    ' all throws here and is handled by the Catch below.
                    If (keyDate(1) = String.Empty) Then
                        Me.key = Replace("QRDC|" & Date.Now().ToShortDateString() & "|" & Date.Now.AddDays(15).ToShortDateString(), vbCrLf, "")
                        Dim sWriter As New System.IO.StreamWriter(keyFile)
                        sWriter.Write(key)
                        sWriter.Close()
                        key = Replace(key, vbCrLf, "")

                    End If

                    keyDate = key.ToString.Split("|"c)
                    Dim sTimeSpan As TimeSpan
                    Dim endDate As Date = keyDate(2)
                    ' With an end date 15 days ahead, daysLeft is 15 and registered becomes
                    ' "REGISTERED|15|DAY TRIAL".
                    sTimeSpan = endDate.Subtract(Now.Date)
                    Me.daysLeft = sTimeSpan.Days


                    ' The dates are parsed from their short-date text by implicit conversion. A
                    ' trial that has not yet begun, or that is at or past its end date, counts as
                    ' UNREGISTERED.
                    If ((Now.Date) < keyDate(1) Or ((Now.Date >= keyDate(2)))) Then
                        registered = "UNREGISTERED"
                    ElseIf (Me.daysLeft <= 0) Then
                        registered = "UNREGISTERED"
                    Else
                        registered = "REGISTERED|" & daysLeft & "|DAY TRIAL"
                    End If
                Else
                    Dim parts As Array = key.ToString.Split("|"c)
                    ' A full licence has the form "name|...|FULL", and its first field is shown as
                    ' the licensee.
                    If (parts(2) = "FULL") Then
                        registered = "LICENSED"
                        registeredTo = parts(0)
                    Else
                        MsgBox("Unable to verify registration", MsgBoxStyle.Critical)
                        End
                    End If
                End If
            End If
        Catch ex As Exception
            ' Any failure while reading or parsing the key, such as a missing field or an
            ' unparsable date, ends the application.
            MsgBox("Unable to verify registration", MsgBoxStyle.Critical)
            End
        End Try
    End Sub
#End Region

End Class
