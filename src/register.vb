''' <summary>
''' Decides at startup whether the application runs as a demo or a registered copy, and keeps the
''' result in shared public flags that other code can read. check_if_registered reads a user name
''' and a numeric key from a text file beside the executable. It derives a number from the first six
''' letters of the name and compares it with the stored key. It then sets registered and author and
''' updates the main form's title, colours and registration controls to match.
''' </summary>
Module register
    'register status
    Public registered As Boolean = False
    Public author As Boolean = False
    ''' <summary>
    ''' versionInfo is untyped, so the major, minor and build parts on the next line are read
    ''' through late binding, giving text such as "2-1-7".
    ''' </summary>
    Public versionInfo = My.Application.Info.Version
    Public version As String = versionInfo.major & "-" & versionInfo.minor & "-" & versionInfo.build
    'license file coordinates
    Public licenseFile As String = ""
    Public licenseUser As String = ""
    Public licenseKey As String = ""

    Public Sub check_if_registered()
        Main.Text = "BASILICA version " & version & " DEMO VERSION (unregistered)."
        '******************************************
        '   reading license-file
        '******************************************
        Dim licVal1 As String
        Dim licKey As Double
        Try
            ' The key file must sit in the application's startup folder; without it the demo title
            ' from the first line stays, with the missing-file wording.
            licenseFile = Application.StartupPath & "\licenseKey.txt"
            If Not My.Computer.FileSystem.FileExists(licenseFile) Then
                Main.Text = "BASILICA version " & version & " ( DEMO VERSION because the File License.txt is missing)"
            Else
                ' File number 1 is fixed. The first line is read as the user name, upper-cased,
                ' and the second as the key; a file with fewer lines throws and reaches the Catch.
                FileOpen(1, licenseFile, OpenMode.Input, OpenAccess.Default, OpenShare.Default)
                licenseUser = LineInput(1).ToUpper     'user
                ' Val reads only leading numeric text, so a key line that is not a number becomes
                ' 0.
                licenseKey = Val(LineInput(1))            'key
                FileClose(1)
                ' Six characters are needed because the key formula reads positions 1 to 6; End
                ' stops the whole application at once.
                If Len(licenseUser) < 6 Then
                    MsgBox("Wrong user's license")
                    End
                End If
                'to avoid 64k restriction for integer multiplication...
                licVal1 = Left(licenseUser, 1).ToUpper
                ' Each of the six character codes is weighted and then either added to or
                ' multiplied into the running Double, so the order of these steps fixes the
                ' result.
                licKey = Asc(licVal1) * 345              'calculate a number from the user name (character 1)
                licVal1 = Mid(licenseUser, 2, 1).ToUpper
                licKey = licKey + Asc(licVal1) * 39
                licVal1 = Mid(licenseUser, 3, 1).ToUpper
                licKey = licKey * (Asc(licVal1) * 5)
                licVal1 = Mid(licenseUser, 4, 1).ToUpper
                licKey = licKey + Asc(licVal1) * 2
                licVal1 = Mid(licenseUser, 5, 1).ToUpper
                licKey = licKey * (Asc(licVal1) * 7)
                licVal1 = Mid(licenseUser, 6, 1).ToUpper
                licKey = licKey * (Asc(licVal1) * 13)

                ' The author flag skips the key comparison altogether.
                If author Then
                    registered = True
                    Main.Text = "BASILICA version " & version & " registered as AUTHOR"
                ElseIf licenseKey = licKey Then

                    registered = True
                    author = False
                    Main.Text = "BASILICA version " & version & "  REGISTERED VERSION (Owner : " & licenseUser & ")"
                    Main.TextBoxLogin.BackColor = Drawing.Color.LightGreen
                    Main.TextBoxCode.BackColor = Drawing.Color.LightGreen
                    Main.ButtonHowRegister.Visible = False
                    Main.LabelRegister.Text = "REGISTRED"
                Else
                    registered = False
                    author = False
                    Main.Text = "BASILICA " & version & "  UNREGISTERED VERSION"
                    Main.TextBoxLogin.BackColor = Drawing.Color.LightPink
                    Main.TextBoxCode.BackColor = Drawing.Color.LightPink
                End If
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

End Module
