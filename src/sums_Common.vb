'Common is home to any function that is used by ALL the forms.
Module sums_Common
    '
    '**************************
    Public Sub UserClassRemove()
        ' Deletes the whole file named by H_INI rather than a single section.
        C_File_Delete(H_INI)
    End Sub
    '
    Public Sub UserClassInfoPut()
        ' C_INIputgetK takes no section argument, so INI_Sect must be set to the current user
        ' before any key is written. Every key then lands in that user's section.
        INI_Sect = UserName
        C_INIputgetK("put", "Score", Userscore, "")
        C_INIputgetK("put", "Plus1", Plus1, "")
        C_INIputgetK("put", "Plus2", Plus2, "")
        C_INIputgetK("put", "Minus1", Minus1, "")
        C_INIputgetK("put", "Minus2", Minus2, "")
        C_INIputgetK("put", "Mult1", Mult1, "")
        C_INIputgetK("put", "Mult2", Mult2, "")
        C_INIputgetK("put", "Div1", Div1, "")
        C_INIputgetK("put", "Div2", Div2, "")
        C_INIputgetK("put", "Tab1", Tab1, "")
        C_INIputgetK("put", "Tab2", Tab2, "")
        ' Option flags are indexed in Q_Options by the Q_ constants and use the same keys as
        ' UserClassInfoGet, so a saved value reloads into the same slot.
        C_INIputgetK("put", "Plus", Q_Options(Q_Plus), "True")
        C_INIputgetK("put", "Minus", Q_Options(Q_Minus), "false")
        C_INIputgetK("put", "Multiply", Q_Options(Q_Multiply), "false")
        C_INIputgetK("put", "Divide", Q_Options(Q_Divide), "false")

        C_INIputgetK("put", "TableOne", Q_Options(Q_TableOne), "false")
        C_INIputgetK("put", "TableAll", Q_Options(Q_TableAll), "false")

    End Sub
    '
    Public Sub UserClassInfoGet()
        INI_Sect = UserName
        ' Missing keys take these defaults: score 0, Plus, Minus and Mult values 5, Div and Tab
        ' values 2, and only the Plus option enabled.
        C_INIputgetK("get", "Score", Userscore, "0")

        C_INIputgetK("get", "Plus1", Plus1, "5")
        C_INIputgetK("get", "Plus2", Plus2, "5")

        C_INIputgetK("get", "Minus1", Minus1, "5")
        C_INIputgetK("get", "Minus2", Minus2, "5")

        C_INIputgetK("get", "Mult1", Mult1, "5")
        C_INIputgetK("get", "Mult2", Mult2, "5")

        C_INIputgetK("get", "Div1", Div1, "2")
        C_INIputgetK("get", "Div2", Div2, "2")

        C_INIputgetK("get", "Tab1", Tab1, "2")
        C_INIputgetK("get", "Tab2", Tab2, "2")

        C_INIputgetK("get", "Plus", Q_Options(Q_Plus), "True")
        C_INIputgetK("get", "Minus", Q_Options(Q_Minus), "false")
        C_INIputgetK("get", "Multiply", Q_Options(Q_Multiply), "false")
        C_INIputgetK("get", "Divide", Q_Options(Q_Divide), "false")

        C_INIputgetK("get", "TableOne", Q_Options(Q_TableOne), "false")
        C_INIputgetK("get", "TableAll", Q_Options(Q_TableAll), "false")

    End Sub
    Public Sub Sound(ByVal Wav As String)
        ' Plays nothing when sound is off or when Wav is not "yes", "no" or "winner".
        If Not SoundFlag Then Exit Sub
        Select Case Wav
            Case "yes"
                ' Background play returns at once so the caller carries on. "winner" uses
                ' WaitToComplete and blocks until the trumpet ends.
                My.Computer.Audio.Play(My.Resources.Fairydust, AudioPlayMode.Background)
            Case "no"
                My.Computer.Audio.Play(My.Resources.Fog, AudioPlayMode.Background)
            Case "winner"
                My.Computer.Audio.Play(My.Resources.Trumpet1, AudioPlayMode.WaitToComplete)
        End Select
    End Sub

 End Module
