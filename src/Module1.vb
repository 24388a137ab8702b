' Starts a trial build of a file-deletion tool under a machine-wide named mutex, shows a per-PC
' activation code built from a SHA-1 hash of hardware details, and then branches on the command
' line. With no arguments it opens Form1 after taking the mutex. With arguments it cleans the
' argument text, splits it into up to five file paths stored in File, and confirms through Form3
' before running Form2. Every early exit closes the mutex before calling End.
Imports System.Threading
Imports System.Security.Cryptography
Imports System.Management
Imports System.IO
Imports System.Text

Module Module1

    ''' <summary>
    ''' Holds the raw argument text; double quotes are stripped from it in place later, before it is
    ''' split into paths.
    ''' </summary>
    Friend FilePath As String = Command()   'コマンドライン引数を取得
    ''' <summary>
    ''' Filled from index 1 upward with FileCount1 as the cursor, so slot 0 is left untouched here.
    ''' </summary>
    Friend File(100000) As String
    Friend FileCount1 As Integer
    Friend strAppConstName As String = "ProDeleter"
    Friend mutexObject As Mutex
    Friend mutexOK As Boolean
    Private Declare Function FindWindow Lib "user32.dll" Alias "FindWindowA" (ByVal lpClassName As String, ByVal lpWindowName As String) As IntPtr

    Public Sub Main()

        Try
            ' mutexOK becomes True only when this call creates the mutex, so False means another
            ' instance already made it. Any exception here ends the program with a warning that it
            ' is already running under another account.
            mutexObject = New Mutex(False, "Global\" & strAppConstName, mutexOK)
        Catch
            MsgBox("他のアカウントで既に起動しています。", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "ProDeleter 2")
            End
        End Try

        Dim InfoString As String = ""

        ' Each query appends its values followed by ":". The first loop assigns rather than
        ' appends, so if several rows come back, only the last baseboard row is kept.
        Dim Mo As ManagementObject
        Dim Ms As New ManagementObjectSearcher("Select Product,SerialNumber from Win32_BaseBoard")
        For Each Mo In Ms.Get
            InfoString = Mo("Product").ToString & ":" & Mo("SerialNumber").ToString & ":"
        Next

        Ms = New ManagementObjectSearcher("Select Name,SerialNumber from Win32_BIOS")
        For Each Mo In Ms.Get
            InfoString = InfoString & Mo("Name").ToString & ":" & Mo("SerialNumber").ToString & ":"
        Next

        Ms = New ManagementObjectSearcher("Select Description from Win32_Processor")
        For Each Mo In Ms.Get
            InfoString = InfoString & Mo("Description").ToString & ":"
        Next

        Ms = New ManagementObjectSearcher("Select SerialNumber from Win32_OperatingSystem")
        For Each Mo In Ms.Get
            InfoString = InfoString & Mo("SerialNumber").ToString & ":"
        Next

        Ms = New ManagementObjectSearcher("Select MacAddress from Win32_NetworkAdapterConfiguration where IPEnabled=true")

        Dim MacAddress(1) As String
        Dim intEndCount As Integer = 0
        ' Collects up to two MACs. An address whose 10th to 17th characters (the last three
        ' octets, "DD:EE:FF" in "AA:BB:CC:DD:EE:FF") read "00:00:00" does not advance the index,
        ' so the next adapter overwrites it.
        For Each Mo In Ms.Get
            MacAddress(intEndCount) = CStr(Mo("MacAddress"))

            If Mid(MacAddress(intEndCount), 10, 8) <> "00:00:00" Then
                intEndCount += 1
            End If
            If intEndCount > 1 Then
                Exit For
            End If
        Next

        ' With a single adapter, both hashes use the same MAC.
        If MacAddress(1) = "" Then MacAddress(1) = MacAddress(0)

        Dim HashDef As New SHA1Managed
        Dim PassByte() As Byte = HashDef.ComputeHash(Encoding.UTF8.GetBytes("0" & InfoString & MacAddress(0) & "1"))
        Dim HashByte() As Byte = HashDef.ComputeHash(Encoding.UTF8.GetBytes("0" & InfoString & MacAddress(1) & "1"))

        ' Prefix is the last two decimal digits of the first byte of SHA1(PassByte): 213 gives
        ' "13" and 7 gives "7". It is followed by "-" and the Base64 of the 20-byte PassByte.
        Dim sUnlockKey As String = Right(CStr(HashDef.ComputeHash(PassByte)(0)), 2) & "-" & Convert.ToBase64String(PassByte)

        Dim RSAProvider As New RSACryptoServiceProvider
        RSAProvider.FromXmlString("<RSAKeyValue><Modulus>s0oN+wCKUe3Rn7oho/QihP2kCX5ae2EbQQTn6t532PEUVaGy5321OgrNcsrazTHrHqT39teGQt6UUh60fzvq6ToG0boEEVQM5N1mtWExQAbIA5z/tBOkOOA0k1FjIeVpASLLDMgD63vzhPnZAB9ryjzPneqH/P1y5fNmWsFIoG8=</Modulus><Exponent>AQAB</Exponent></RSAKeyValue>")

        If FilePath = "" Then
            ' WaitOne(0) tries to own the mutex without waiting. Failure means another instance
            ' holds it.
            If Not mutexObject.WaitOne(0, False) Then
                mutexObject.Close()
                MsgBox("既に起動しています。", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "ProDeleter 2")
                End
            End If

            MsgBox("このソフトは試用版です。" & vbCrLf & vbCrLf & _
            "試用の後、有用と判断してご利用になり続ける場合は、" & vbCrLf & _
            "ライセンスをご購入頂き、製品版をご利用ください。" & vbCrLf & vbCrLf & _
            "試用版では各種設定の変更内容は保存されません。" & vbCrLf & _
            "設定の変更操作を試用される場合はご注意ください。", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "ProDeleter 2 試用版")

            ' The code is shown as the InputBox default so it can be copied. Cancel or an emptied
            ' box returns "" and exits.
            If InputBox("このまま「OK」をクリックすると試用版を起動します。" & vbCrLf & _
                "ご購入頂く際は、このPC専用のライセンスキーを" & vbCrLf & _
                "生成しますので、以下のコードをお知らせください。" & vbCrLf & vbCrLf & _
                "※このコードはハードウェア構成により変化します。" & vbCrLf & _
                "　 必ず普段の構成でこの画面を表示してください。", "ProDeleter 2 アクティベーションコード のお知らせ", sUnlockKey) = "" Then mutexObject.Close() : End

            Application.Run(New Form1)
        Else

            ' If another instance exists, it checks for that instance's progress window. If the
            ' window is found, it warns that files cannot be added during processing. Otherwise it
            ' shows the already-running warning.
            If Not mutexOK Then
                mutexObject.Close()
                Dim hWndForm As IntPtr = FindWindow(vbNullString, "ProDeleter 2 試用版  処理進捗状況")
                If hWndForm.Equals(IntPtr.Zero) Then
                    MsgBox("既に起動しています。", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "ProDeleter 2")
                    End
                End If

                CreateObject("WScript.Shell").Popup("現在の設定では、処理中の追加指定はできません。", 0, "ProDeleter 2", vbOKOnly + vbExclamation)
                End
            End If


            MsgBox("このソフトは試用版です。" & vbCrLf & vbCrLf & _
            "試用の後、有用と判断してご利用になり続ける場合は、" & vbCrLf & _
            "ライセンスをご購入頂き、製品版をご利用ください。" & vbCrLf & vbCrLf & _
            "試用版では各種設定の変更内容は保存されません。" & vbCrLf & _
            "設定の変更操作を試用される場合はご注意ください。", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "ProDeleter 2 試用版")

            If InputBox("このまま「OK」をクリックすると試用版を起動します。" & vbCrLf & _
                "ご購入頂く際は、このPC専用のライセンスキーを" & vbCrLf & _
                "生成しますので、以下のコードをお知らせください。" & vbCrLf & vbCrLf & _
                "※このコードはハードウェア構成により変化します。" & vbCrLf & _
                "　 必ず普段の構成でこの画面を表示してください。", "ProDeleter 2 アクティベーションコード のお知らせ", sUnlockKey) = "" Then mutexObject.Close() : End

            ' Rejects a drive root, either as the whole argument ("C:\") or as the first item
            ' ("C:\ D:\x").
            If FilePath.Length = 3 Or (Mid(FilePath, 4, 1) = " ") Then
                mutexObject.Close()
                MsgBox("ドライブを指定することはできません。", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "ProDeleter 2") : End
            End If
            Dim intLeft As Integer = 1
            Dim intInstr As Integer = 4
            For FileCount1 = 1 To FilePath.Length
                If Mid(FilePath, FileCount1, 1) = Chr(34) Then FilePath = Mid(FilePath, 1, FileCount1 - 1) & Mid(FilePath, FileCount1 + 1)
            Next
            FileCount1 = 1

            Do
                ' Finds the next ":\" and subtracts 1 to land on its drive letter. A miss gives 0
                ' - 1 = -1. Searching from 4 skips the first path's own ":\". Example: for
                ' `C:\a.txt D:\b.txt`, the search hits position 11, so intInstr is 10 and File(1)
                ' = Mid(s, 1, 8) = "C:\a.txt". This also drops the separating space.
                intInstr = InStr(intInstr, FilePath, ":\") - 1
                If intInstr = -1 Then
                    File(FileCount1) = Mid(FilePath, intLeft, FilePath.Length - intLeft + 1)
                Else
                    File(FileCount1) = Mid(FilePath, intLeft, intInstr - intLeft - 1)
                End If

                Dim LastCharacter As String = File(FileCount1).Substring(File(FileCount1).Length - 1)

                ' Checks for a trailing full-width space, which would otherwise merge into the
                ' split boundary.
                If LastCharacter = "　" Then
                    mutexObject.Close()
                    MsgBox("名前の末尾が空白のファイルやフォルダは処理できません。", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "ProDeleter 2") : End
                End If

                If Directory.Exists(File(FileCount1)) Then
                    mutexObject.Close()
                    MsgBox("現在の設定では、フォルダを指定することはできません。", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "ProDeleter 2") : End
                ElseIf FileCount1 > 5 Then
                    mutexObject.Close()
                    MsgBox("現在の設定では、同時に指定可能なファイルは 5個までです。", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "ProDeleter 2") : End
                End If
                If intInstr = -1 Then Exit Do
                ' The next search starts past this ":\". intLeft returns to the drive letter,
                ' which is 10 in the example, so File(2) = Mid(s, 10, 8) = "D:\b.txt".
                intInstr += 2
                intLeft = intInstr - 2
                FileCount1 += 1
            Loop

            ' Form2 runs only when Form3 returns Yes. Form2 is what takes the mutex, so on No there
            ' is nothing to release.
            Dim Form As New Form3 : If Form.ShowDialog = vbYes Then Application.Run(New Form2) Else mutexOK = False
        End If
        ' Releases only when this process created the mutex and did not clear mutexOK. The mutex
        ' is always closed afterwards.
        If mutexOK Then
            mutexObject.ReleaseMutex()
        End If
        mutexObject.Close()

    End Sub

End Module
