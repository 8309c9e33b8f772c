' Keeps program settings and form positions in INI files through the Windows ANSI private-profile
' API, in a folder at the root of the startup drive. C_CreateMyINIfolder must run first, after
' MsgBoxTitle is set, because it fills MyINIfolder, MyLocINI and INI_File, which the other
' routines read. The K variants use the shared INI_Sect and INI_File, SK variants pass the
' section, and FSK variants also pass the file; every read ends in C_INIgetFSK. The "¬" marker
' means a blank key or value on writes and a required key on reads, and errors end in C_Abort.
Imports System.Runtime.InteropServices

Module C_ShortINI
''' <summary>
''' INI_Sect is the section used by the K variants; MsgBoxTitle becomes the settings file name.
''' </summary>
Public INI_Sect As String, MsgBoxTitle As String
''' <summary>
''' OK holds the last API return; only C_INIgetFSK uses it, as the length read.
''' </summary>
Private OK As Object, MyLocINI As String
Public INI_File As String
'*************** INI parms *******************************************************
Public Declare Function GetINI Lib "kernel32" Alias "GetPrivateProfileStringA" (<MarshalAs(UnmanagedType.LPStr)> ByVal lpApplicationName As String, <MarshalAs(UnmanagedType.LPStr)> ByVal lpKeyName As String, <MarshalAs(UnmanagedType.LPStr)> ByVal lpDefault As String, ByVal lpReturnedString As String, ByVal nSize As Integer, <MarshalAs(UnmanagedType.LPStr)> ByVal lpFileName As String) As Integer
Public Declare Function PutINI Lib "kernel32" Alias "WritePrivateProfileStringA" (<MarshalAs(UnmanagedType.LPStr)> ByVal lpApplicationName As String, <MarshalAs(UnmanagedType.LPStr)> ByVal lpKeyName As String, <MarshalAs(UnmanagedType.LPStr)> ByVal lpString As String, <MarshalAs(UnmanagedType.LPStr)> ByVal lpFileName As String) As Integer

'******************* INI variables *********************************************
Public MyINIfolder As String=""
'*******************************************************************************
Public Sub C_CreateMyINIfolder()
'*******************************************************************************

MyINIfolder = Mid (System.Windows.Forms.Application.StartupPath,1,3)+ "Zenvodor.INI"
' The first three characters of StartupPath are its drive root, so a program under D:\Apps gets
' its folder directly under D:\; the backslash is added only after the folder is created.
C_Create_Folder(MyINIfolder)
MyINIfolder += "\"
MyLocINI = MyINIfolder + "FormLocation.INI" : INI_File = MyINIfolder + MsgBoxTitle +".ini"
' Writes the current time under section and key "test" and reads it back; a different value means
' the file cannot be written, so the program aborts.
Dim TimeNow As String=Now : Dim s As String="test" : Dim e As String="test"
C_INIputSK (s,e,TimeNow)
e = "test" : s = "test"
If C_INIgetSK(e,s,"")<> TimeNow then C_Abort ("Cannot write to " & INI_File)
s = "Main" : e = "INI vsn"
' A missing key reads as "0", and the text is converted to Double for the comparison.
Dim vsn As Double = C_INIgetSK(s,e,"0")
' Any version other than INIversion deletes the settings file, including the test entry just
' written, and starts it afresh.
If vsn <> INIversion Then
   C_File_Delete(INI_File)
   s="Main" : e = "INI vsn" : C_INIputSK(s, e, INIversion)
End If
end sub
'** Form parms (same file)**
Public Sub C_INIgetFormPosn(ByRef FormAd As Form, ByRef FormID As String) 
' The position is stored as "X Y"; "120 340" splits into two parts, and any other count falls back
' to 200,200.
Dim S() As String = Split(C_INIgetFSK (MyLocINI,"Form Position",FormID,"200 200")," ")
If S.Length<>2 Then FormAd.SetDesktopLocation(200,200) Else _
             FormAd.SetDesktopLocation(S(0),S(1))
End Sub
Public Sub C_INIputFormPosn(ByRef FormAd As Form, ByRef FormID As String) 
PutINI("Form Position",FormID,FormAd.Location.X & " " & FormAd.Location.Y ,MyLocINI)
End Sub
Public Sub C_INIputgetK (PutGet As String,Key As String, ByRef Data As String, Optional DefaultVal As String="")
' The match is case-sensitive, so "Put" aborts.
Select Case PutGet
   Case "put" : C_INIputFSK (INI_File,INI_Sect,Key, Data)
   Case "get" : Data = C_INIgetFSK (INI_File,INI_Sect,Key, DefaultVal)
   Case Else : C_Abort ("INIputgetK needs 'get','put'. Got " & PutGet)
End Select
End Sub
Public Sub C_INIputgetSK (PutGet As String,Sect As String,Key As String, ByRef Data As String, Optional DefaultVal As String="")
Select Case PutGet
   Case "put" : C_INIputSK (Sect,Key, Data)
   Case "get" : Data = C_INIgetSK (Sect ,Key, DefaultVal)
   Case Else : C_Abort ("INIputgetSK needs 'get','put'. Got " & PutGet)
End Select
End Sub
Public Sub C_INIputgetFSK (PutGet As String,INIfile As object,Sect As String,Key As String, ByRef Data As String, Optional DefaultVal As String="")
Select Case PutGet
   Case "put" : C_INIputFSK (INIfile,Sect,Key, Data)
   Case "get" : Data = C_INIgetFSK (INIfile,Sect ,Key, DefaultVal)
   Case Else : C_Abort ("INIputgetFSK needs 'get','put'. Got " & PutGet)
End Select
End Sub

Public Sub C_INIputK (ByRef Key As String,Data As String) 
'Key & Data = "¬" to write blank. For general use only.
If (INI_File = Nothing) or (INI_Sect = Nothing) or (Key = Nothing) Then _
                     ErrNothing ("C_INIputSK",INI_File, INI_Sect,Key)
' For WritePrivateProfileString, a null key deletes the whole section and a null value deletes the
' key. Because Key is ByRef, the caller's variable becomes Nothing too. The check above also
' catches empty strings, since "" = Nothing is True in VB.
If Key = "¬" then Key = nothing
If Data = "¬" then Data = nothing
OK = PutINI (INI_Sect ,Key, Data, INI_File)
End Sub
Public Sub C_INIputSK (ByRef Sect As String,ByRef Key As String,Data As String) 
'Key & Data = "¬" to write blank. For general use only.
If (INI_File = Nothing) or (Sect = Nothing) or (Key = Nothing) Then _
                     ErrNothing ("C_INIputSK",INI_File,Sect,Key)
If Key = "¬" then Key = nothing
If Data = "¬" then Data = nothing
OK = PutINI (Sect ,Key, Data, INI_File)
End Sub
Public Sub C_INIputFSK (ByRef INIfile As object,ByRef Sect As String,ByRef Key As String,Data As String) 
'Key & Data = "¬" to write blank. For general use only.
If (INIfile = Nothing) or (Sect = Nothing) or (Key = Nothing) Then _
                     ErrNothing ("C_INIputSK",INIfile,Sect,Key)
If Key = "¬" then Key = nothing
If Data = "¬" then Data = nothing
OK = PutINI (Sect ,Key, Data, INIfile)
End Sub

Private Sub ErrNothing (SubName as string, ByRef INIfile as object, ByRef Sect As String,ByRef Key As String)
' Text replaces each Nothing so the message can show it; being ByRef, the caller's variables
' change before the abort.
If INIfile = nothing then INIfile = "nothing"
If Sect = nothing then Sect = "nothing"
If Key = nothing then Key = "nothing"
   C_Abort (SubName & " param error: INI=" & INIfile & ", Sect=" & Sect & ", Key=" & Key)
End Sub
Public Function C_INIgetK (ByRef Key As String,ByRef DefaultValue As String) As String
   return (C_INIgetFSK (INI_File,INI_Sect, Key,DefaultValue))
End Function
Public Function C_INIgetSK (ByRef Sect As String,ByRef Key As String,ByRef DefaultValue As String) As String
   return (C_INIgetFSK (INI_File,Sect, Key,DefaultValue))
End Function
Public Function C_INIgetFSK (ByRef INIfile As String,ByRef Sect As String,ByRef Key As String,ByRef DefaultValue As String) As String

' The buffer holds 512 characters but the API is told 256, so values over 255 characters are cut
' short.
Dim RetStr as string: RetStr = StrDup (512, " ") 'returns string
OK = GetINI (Sect, Key, DefaultValue, RetStr, 256, INIfile)
' The API returns the characters copied without the terminator, so "10 20" gives 5 and Left drops
' the padding.
RetStr = Left (RetStr, OK)
If RetStr = "" Then RetStr = DefaultValue ' C_INIgetSK exists but is == ""
' Callers pass "¬" as the default to make a key mandatory: a missing or empty key then aborts.
If RetStr = ("¬") Then C_Abort ("Error in parameter file '" & INIfile & _
            "' :" & vbCr & "Section '" & Sect & "', key '" & Key & "' missing.")
Return RetStr
End Function
End Module
