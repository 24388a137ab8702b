' Shows progress while a worker thread erases each path in the shared File list. For each file it
' lists the file's data streams, overwrites the main data with zeros, cuts the file to length 0,
' renames it to a random name, moves it to a drive root or the common application data folder,
' resets its timestamps and deletes it. Form2_Load starts th on MainProcess, which calls FileDel
' and then hands Result to the form's thread to show ResultForm, whose tree collects a node for
' each file that was skipped, failed or cancelled. The worker reaches controls only through
' Invoke, BeginInvoke or the SetVisibleCore override. CancelFlag, UserCancel and CloseOK are read
' and written by both threads.
Imports System.Windows.Forms
Imports System.ComponentModel
Imports System.Threading
Imports System.IO
Imports System.Text

''' <summary>
''' Progress window for the erase run; it owns the worker thread and the result form, and stays open
''' until the worker itself allows the close.
''' </summary>
Public Class Form2
    ''' <summary>
    ''' Created as a field so it exists before Form2_Load starts it; SetVisibleCore compares the
    ''' current thread with this one to tell worker calls from form-thread calls.
    ''' </summary>
    Dim th As New Thread(New ThreadStart(AddressOf MainProcess))   'スレッドを作る
    ''' <summary>
    ''' Set by the Cancel button or a close attempt; the worker checks it only inside and right
    ''' after the zero-overwrite of a stream, and then closes the form and aborts itself.
    ''' </summary>
    Dim CancelFlag As Boolean   'キャンセルフラグ
    ''' <summary>
    ''' Set when the user answers Cancel or Abort in a popup; from the next file on, each remaining
    ''' path only gets a cancelled entry in the result tree.
    ''' </summary>
    Dim UserCancel As Boolean   'ユーザによるキャンセル
    ''' <summary>
    ''' Form2_Closing turns any close into a cancel request until this is True, so every path that
    ''' closes the form from code sets it first.
    ''' </summary>
    Dim CloseOK As Boolean  'クローズOKフラグ
    ''' <summary>
    ''' One-based index of the file being handled; FileDel raises it at the top of each iteration,
    ''' so the first pass reads File(1).
    ''' </summary>
    Dim FileCount2 As Integer   '処理済みファイル数
    ''' <summary>
    ''' Filled with nodes by the worker while its tree is in BeginUpdate, and shown modally by
    ''' Result at the end.
    ''' </summary>
    Dim ResultForm As New Form5 '結果表示用フォーム

    ''' <summary>
    ''' Parameterless delegate used to wrap lambdas and methods for Invoke and BeginInvoke.
    ''' </summary>
    Private Delegate Sub dg()   'デリゲートの宣言。
    ''' <summary>
    ''' Lays out the form in its collapsed state, tries to take the mutex and starts the worker; the
    ''' order matters because BeginUpdate must be in place before the worker adds nodes.
    ''' </summary>
    Private Sub Form2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load   'フォームが開かれるときの処理
        Me.Text = "ProDeleter 2 試用版  処理進捗状況"   'フォームのタイトル

        'ミューテックスの取得(多重起動防止)
        mutexOK = mutexObject.WaitOne(0, False)

        LinkLabel1.Text = "詳細を表示する"
        ' Height 135 is the collapsed layout; LinkLabel1_LinkClicked tests for the expanded height
        ' of 285 to decide which way to toggle.
        Me.Size = New Size(370, 135)                           'フォームのサイズ
        Button1.Location = New System.Drawing.Point(259, 71)    'ボタンの場所
        Label2.Hide()   '現在のファイル を非表示にする
        Label5.Hide()   '0%(ファイルの処理の進捗パーセント)を非表示にする
        Label3.Hide()   '現在のデータストリームを非表示にする
        Label6.Hide()   '0%(データストリームの処理の進捗パーセント)を非表示にする
        Label7.Hide()   '処理方式を非表示にする
        Label8.Hide()   '0%(書き込みの進捗パーセント)を非表示にする
        Label9.Hide()   '別の乱数を書き込み中を非表示にする
        ProgressBar2.Hide() '現在のファイルのプログレスバーを非表示にする
        ProgressBar3.Hide() '現在のデータストリームのプログレスバーを非表示にする
        ProgressBar4.Hide() '書き込みのプログレスバーを非表示にする
        ' MainProcess also fills ResultForm's list from its own thread. The list does not draw until
        ' Result, which runs on this thread, shows it.
        ResultForm.TreeView1.BeginUpdate()
        ' From here on, FileDel and the form's thread run side by side.
        th.Start()  'スレッドの開始
    End Sub

    ''' <summary>
    ''' Runs on th. Order: clear the tree, process the files, add a single success node if nothing
    ''' was recorded, hide, retitle, show the results and close. Result is invoked synchronously, so
    ''' th waits here until ResultForm is closed before the program is closed.
    ''' </summary>
    Private Sub MainProcess()   'メイン処理
        ResultForm.TreeView1.Nodes.Clear()  'ResultForm のツリービューに登録されているノードをすべてクリアする

        ' FileDel's loop runs its body at least once, so it is entered only when there is at least
        ' one file.
        If FileCount1 > 0 Then  'ファイルまたはフォルダがドロップされた場合は
            FileDel()   'ファイル処理（削除）を始める
        End If

        ' Each skip, failure or cancellation adds a node, so an empty tree means every file went
        ' through.
        If ResultForm.TreeView1.Nodes.Count = 0 Then    'もし ResultForm のツリービューに登録されているノードの数が 0 の場合（=問題が発生しなかった場合）は
            Dim NodeRoot As New TreeNode()  'ルートを作る
            NodeRoot.Text = "問題は発生しませんでした。"    ' [テキスト] に "問題は発生しませんでした。" と設定する
            ResultForm.TreeView1.Nodes.Add(NodeRoot)    'ルートを ResultForm のツリービューに追加する
            NodeRoot.NodeFont = New Font("MS UI Gothic", 9, FontStyle.Regular)   '結果表示用フォントを設定する
        End If

        Me.Hide()   'フォームを非表示にする
        ' The title is a control property, so it is set on the form's thread.
        Me.Invoke(New dg(Sub() Me.Text = "ProDeleter 2 試用版"))  'フォームのタイトル
        ' Invoke does not return until Result does, and Result blocks in ShowDialog, so the close
        ' below happens only after the user dismisses the results.
        Me.Invoke(New dg(AddressOf Result))     '時間のかかる処理を行うスレッド内で画面を更新するためにInvokeを使用する。

        ' Must precede Close; otherwise Form2_Closing would cancel the close and raise CancelFlag
        ' instead.
        CloseOK = True  '完了したので, フォームを閉じる許可を与える
        Me.Invoke(New dg(AddressOf Close))  'フォームを閉じる=プログラムを終了する
    End Sub
    ''' <summary>
    ''' Runs on the form's thread. It releases the mutex before the results dialog opens, then lets
    ''' the tree draw and shows it modally.
    ''' </summary>
    Private Sub Result()
        If mutexOK Then
            'ミューテックスの解放
            mutexObject.ReleaseMutex()
            mutexObject.Close()
            mutexOK = False
        End If

        ' Pairs with the BeginUpdate in Form2_Load so the nodes added by the worker are painted.
        ResultForm.TreeView1.EndUpdate()
        ResultForm.ShowDialog() 'ResultForm を表示する
    End Sub

    '===API関数宣言========
    '-- ファイル・複数ファイルアクセス --
    Private Declare Auto Function CreateFile Lib "kernel32" Alias "CreateFileW" (ByVal lpFileName As String, ByVal dwDesiredAccess As Integer, ByVal dwShareMode As Integer, ByVal lpSecurityAttributes As IntPtr, ByVal dwCreationDisposition As Integer, ByVal dwFlagsAndAttributes As Integer, ByVal hTemplateFile As IntPtr) As IntPtr
    ''' <summary>
    ''' The ByRef Byte buffer parameters here and in WriteFile and BackupRead2 are called with the
    ''' first element of a byte array as the start of the buffer.
    ''' </summary>
    Private Declare Function ReadFile Lib "kernel32" (ByVal hFile As IntPtr, ByRef lpBuffer As Byte, ByVal nNumberOfBytesToRead As Integer, ByRef pNumberOfBytesRead As Integer, ByVal lpOverlapped As IntPtr) As Boolean
    Private Declare Function WriteFile Lib "kernel32" (ByVal hFile As IntPtr, ByRef lpBuffer As Byte, ByVal nNumberOfBytesToWrite As Integer, ByRef lpNumberOfBytesWritten As Integer, ByVal lpOverlapped As IntPtr) As Boolean
    Private Declare Function FlushFileBuffers Lib "kernel32" (ByVal hFile As IntPtr) As Boolean
    Private Declare Function SetFilePointer Lib "kernel32" (ByVal hFile As IntPtr, ByVal lDistanceToMove As Integer, ByRef lpDistanceToMoveHigh As Integer, ByVal dwMoveMethod As Integer) As Integer
    Private Declare Function CloseHandle Lib "kernel32" (ByVal hObject As IntPtr) As Boolean
    '-- 代替データストリーム(AFS)対応 --
    Private Declare Function BackupRead Lib "kernel32" (ByVal hFile As IntPtr, ByRef lpBuffer As WIN32_STREAM_ID, ByVal nNumberOfBytesToRead As Integer, ByRef lpNumberOfBytesRead As Integer, ByVal bAbort As Boolean, ByVal bProcessSecurity As Boolean, ByRef lpContext As Integer) As Boolean
    ''' <summary>
    ''' Second entry point for the same function: the first reads a stream header into
    ''' WIN32_STREAM_ID, this one reads the following name bytes into a byte array.
    ''' </summary>
    Private Declare Function BackupRead2 Lib "kernel32" Alias "BackupRead" (ByVal hFile As IntPtr, ByRef lpBuffer As Byte, ByVal nNumberOfBytesToRead As Integer, ByRef lpNumberOfBytesRead As Integer, ByVal bAbort As Boolean, ByVal bProcessSecurity As Boolean, ByRef lpContext As Integer) As Boolean
    ''' <summary>
    ''' Skips the data part of the current stream so the next BackupRead returns the next stream's
    ''' header; Context must be the same variable used by the reads.
    ''' </summary>
    Private Declare Function BackupSeek Lib "kernel32" (ByVal hFile As IntPtr, ByVal dwLowBytesToSeek As Integer, ByVal dwHighBytesToSeek As Integer, ByRef lpdwLowByteSeeked As Integer, ByRef lpdwHighByteSeeked As Integer, ByRef lpContext As Integer) As Boolean
    ''' <summary>
    ''' Five Integers, so Len gives 20 bytes; the stream size arrives split into a low and a high
    ''' 32-bit part, and dwStreamNameSize is the byte length of the UTF-16 name that follows the
    ''' header.
    ''' </summary>
    Public Structure WIN32_STREAM_ID
        Dim dwStreamID As Integer
        Dim dwStreamAttributes As Integer
        Dim dwStreamSizeLow As Integer
        Dim dwStreamSizeHigh As Integer
        Dim dwStreamNameSize As Integer
    End Structure
    '=====================

    Private Sub FileDel()   'ファイル処理（削除）
        ' These stay in scope across all files; only the worker thread uses them.
        Dim WrittenSize, ReadSize, SeekedLow, SeekedHigh As Integer
        Dim Target As String
        Dim StreamCount, StreamNo As Integer
        Dim hWrite As IntPtr
        ' 4096-byte block (indices 0 to 4095) used for every write; it is zeroed before each
        ' overwrite.
        Dim Buffer(4095) As Byte
        ' Seeds Rnd, which later builds the random file names.
        Randomize()
        Dim Position As Long
        Dim Percent As Integer = 0
        Dim Answer As Integer

        ' FileDel runs on th. The labels and bars are painted by the form's thread, so every change to
        ' them is handed to that thread. th starts in Form2_Load, which Mono raises before the form
        ' records its thread, when Invoke would run this block here; BeginInvoke always posts it.
        Me.EndInvoke(Me.BeginInvoke(New dg(Sub()
            Label4.Text = "0%"
            Label5.Text = "0%"
            Label6.Text = "0%"
            Label8.Text = "0%"
            Label2.Text = "現在のファイル"
            Label3.Text = ""
            Label7.Text = ""
            Label9.Text = ""
            ProgressBar1.Value = 0
            ProgressBar2.Value = 0
            ProgressBar3.Value = 0
            ProgressBar4.Value = 0
        End Sub)))

        ' One iteration per file. Any failure jumps to NextFile, skipping the remaining steps and
        ' the progress update for that file.
        Do
            Dim PassNo, PassCount As Integer
            Dim FileName As String
            Dim Info As FileInfo
            Dim StreamSize() As Long
            Dim hRead As IntPtr
            Dim StreamId As WIN32_STREAM_ID
            Dim NameBuffer() As Byte
            Dim Context As Integer
            Dim ReadOK As Boolean
            Dim StreamName() As String
            Dim NewName, CreatedDir As String

            ' Incremented before use, so File(1) through File(FileCount1) are processed.
            FileCount2 += 1
            FileName = File(FileCount2)

            ' Once cancelled, files are left untouched and only reported.
            If UserCancel Then  'ユーザによりキャンセルされている場合
                Dim Node As New TreeNode()
                Node.Text = FileName
                ResultForm.TreeView1.Nodes.Add(Node)
                Node.Nodes.Add("ユーザによりキャンセルされました。")
                Node.Nodes(0).NodeFont = New Font("MS UI Gothic", 9, FontStyle.Regular)
                Node.Expand()
            ElseIf Not System.IO.File.Exists(File(FileCount2)) Then  'ファイルが存在しない場合
                ' Hide and Show from this thread go through SetVisibleCore, which passes them to
                ' the form's thread, so the popup is not covered by the progress window.
                Me.Hide()
                Target = Path.GetFileName(File(FileCount2)) & vbCrLf & vbCrLf
                Dim Node As New TreeNode()
                Node.Text = FileName
                ResultForm.TreeView1.Nodes.Add(Node)
                Node.Nodes.Add("指定されたファイルが存在しません。")
                Node.Nodes(0).NodeFont = New Font("MS UI Gothic", 9, FontStyle.Regular)
                Node.Expand()
                ' OK or timeout (-1) continues; Cancel turns every remaining file into a "cancelled"
                ' entry.
                Answer = CreateObject("WScript.Shell").Popup(Target & "指定されたファイルが存在しません。" & vbCrLf & "このファイルを処理せずに続行します。", 0, "ProDeleter 2", vbOKCancel + vbExclamation)
                If Not (Answer = vbOK) And Not (Answer = -1) Then
                    UserCancel = True
                End If
                ' Activate is a form method, so it is invoked on the form's thread after the
                ' window is shown again.
                MyBase.Show()
                Me.Invoke(New dg(AddressOf Activate))
            Else
                Info = New FileInfo(File(FileCount2))
                ' Slot 1 holds the main data length; slots from 2 up receive the sizes of named
                ' streams in the order found, matching StreamName.
                StreamSize = New Long(999) {}
                StreamSize(1) = Info.Length
                ' Label1 shows the position as current/total, for example "ファイル（ 2/5 ）" for the
                ' second of five files.
                Me.Invoke(New dg(Sub()
                    Label1.Text = "ファイル（ " & FileCount2 & "/" & FileCount1 & " ）"
                    ProgressBar2.Value = 0
                    Label2.Text = Path.GetFileName(File(FileCount2))
                    Label5.Text = "0%"
                End Sub))

                'データストリームを調べるためにファイルを開く
                Do
                    Target = File(FileCount2)
                    Try
                        ' Clears read-only and similar attributes so the open below is not refused
                        ' for them; SetAttr failures land in the Catch.
                        SetAttr(Target, FileAttribute.Normal)
                        hRead = CreateFile(Target, &H80000000, 0, IntPtr.Zero, 3, &H2000000, IntPtr.Zero)
                    Catch ex As Exception
                        Me.Hide()
                        Target = Path.GetFileName(File(FileCount2)) & vbCrLf & vbCrLf
                        ' Retry and timeout (-1) try again, Abort also cancels all remaining files,
                        ' and Ignore records the failure and skips this file.
                        Answer = CreateObject("WScript.Shell").Popup(Target & "ファイルへのアクセスに失敗しました。" & vbCrLf & "書き込みに必要なアクセス許可がありません。", 0, "ProDeleter 2", vbAbortRetryIgnore + vbExclamation + vbDefaultButton2)
                        If Answer = vbRetry Then
                            MyBase.Show()
                            Me.Invoke(New dg(AddressOf Activate))
                            Continue Do
                        End If
                        If Answer = -1 Then
                            MyBase.Show()
                            Me.Invoke(New dg(AddressOf Activate))
                            Continue Do
                        End If
                        If Answer = vbAbort Then
                            UserCancel = True
                        End If
                        MyBase.Show()
                        Me.Invoke(New dg(AddressOf Activate))
                        Dim Node As New TreeNode()
                        Node.Text = FileName
                        ResultForm.TreeView1.Nodes.Add(Node)
                        Node.Nodes.Add("ファイルへのアクセスに失敗しました。書き込みに必要なアクセス許可がありません。")
                        Node.Nodes(0).NodeFont = New Font("MS UI Gothic", 9, FontStyle.Regular)
                        Node.Expand()
                        GoTo NextFile
                    End Try
                    ' -1 is the failure value for the returned handle.
                    If hRead.ToInt32() <> -1 Then
                        Exit Do
                    End If
                    Me.Hide()
                    Target = Path.GetFileName(File(FileCount2)) & vbCrLf & vbCrLf
                    ' Reached when the open returned -1 without an exception.
                    Answer = CreateObject("WScript.Shell").Popup(Target & "ファイルへのアクセスに失敗しました。" & vbCrLf & "他のアプリケーションが使用中である可能性があります。", 0, "ProDeleter 2", vbAbortRetryIgnore + vbExclamation + vbDefaultButton2)
                    If Answer = vbRetry Then
                        MyBase.Show()
                        Me.Invoke(New dg(AddressOf Activate))
                    ElseIf Answer <> -1 Then
                        If Answer = vbAbort Then
                            UserCancel = True
                        End If
                        MyBase.Show()
                        Me.Invoke(New dg(AddressOf Activate))
                        Dim Node As New TreeNode()
                        Node.Text = FileName
                        ResultForm.TreeView1.Nodes.Add(Node)
                        Node.Nodes.Add("ファイルへのアクセスに失敗しました。他のアプリケーションが使用中である可能性があります。")
                        Node.Nodes(0).NodeFont = New Font("MS UI Gothic", 9, FontStyle.Regular)
                        Node.Expand()
                        GoTo NextFile
                    Else
                        MyBase.Show()
                        Me.Invoke(New dg(AddressOf Activate))
                    End If
                Loop

                '代替データストリームの列挙
                NameBuffer = New Byte(520) {}
                Context = 0
                ReadOK = True
                StreamName = New String(999) {}
                ' Stream 1 is the main data; each named stream found raises the count and takes
                ' the next slot.
                StreamCount = 1
                Dim HeaderSize As Integer
                Dim NameBytes() As Byte
                Do While ReadOK
                    ' Clearing the header first makes HeaderSize 20 + 0 = 20, so each read asks
                    ' for exactly one fixed header.
                    StreamId.dwStreamID = 0
                    StreamId.dwStreamAttributes = 0
                    StreamId.dwStreamSizeLow = 0
                    StreamId.dwStreamSizeHigh = 0
                    StreamId.dwStreamNameSize = 0
                    HeaderSize = Len(StreamId) + StreamId.dwStreamNameSize
                    For Index As Integer = 1 To 520
                        NameBuffer(Index) = 0
                    Next
                    ' Context starts at 0 and carries the read position between BackupRead,
                    ' BackupRead2 and BackupSeek calls for this handle.
                    ReadOK = BackupRead(hRead, StreamId, HeaderSize, ReadSize, False, False, Context)
                    ' Fewer than 20 bytes, or none, means no further stream header, which ends the
                    ' listing.
                    If ReadSize = 0 OrElse ReadSize <> HeaderSize Then
                        Exit Do
                    End If
                    ' Reads exactly dwStreamNameSize bytes of name, which must stay within the
                    ' 521-byte NameBuffer.
                    BackupRead2(hRead, NameBuffer(0), StreamId.dwStreamNameSize, ReadSize, False, False, Context)
                    ' Names of 16 bytes or less are not recorded. Worked example: an 18-byte name
                    ' copies indices 2 to 5 into a 4-byte array, dropping the first 2 and last 12
                    ' bytes, which for the ":name:$DATA" form returned by BackupRead leaves just
                    ' the name used later after a colon.
                    If StreamId.dwStreamNameSize > 16 Then
                        NameBytes = New Byte(StreamId.dwStreamNameSize - 15) {}
                        For Index As Integer = 2 To StreamId.dwStreamNameSize - 13
                            NameBytes(Index - 2) = NameBuffer(Index)
                        Next
                        StreamCount += 1
                        StreamName(StreamCount) = Encoding.Unicode.GetString(NameBytes)
                        ' Only the low 32 bits of the stream size are kept.
                        StreamSize(StreamCount) = StreamId.dwStreamSizeLow
                    End If
                    ' A short name read means the data is not where the header said, so the
                    ' listing stops.
                    If ReadSize <> StreamId.dwStreamNameSize Then
                        Exit Do
                    End If
                    BackupSeek(hRead, StreamId.dwStreamSizeLow, StreamId.dwStreamSizeHigh, SeekedLow, SeekedHigh, Context)
                Loop
                ' Both opens pass a share mode of 0, so this handle is closed before any stream is
                ' opened for writing.
                CloseHandle(hRead)

                Me.Invoke(New dg(Sub()
                    Label3.Text = "メインデータ（ 1/" & StreamCount & " ）"
                End Sub))
                ' Clears attributes once more before the write opens below.
                SetAttr(File(FileCount2), FileAttribute.Normal)

                'データストリームごとの処理
                For StreamNo = 1 To StreamCount
                    Do
                        Target = File(FileCount2)
                        If StreamNo > 1 Then
                            Target = Target & ":" & StreamName(StreamNo)
                        End If
                        Try
                            ' Each stream gets its own write handle, closed at the end of its
                            ' iteration.
                            hWrite = CreateFile(Target, &H40000000, 0, IntPtr.Zero, 3, &H80000000, IntPtr.Zero)
                        Catch ex As Exception
                            Me.Hide()
                            Target = Path.GetFileName(File(FileCount2)) & vbCrLf & vbCrLf
                            Answer = CreateObject("WScript.Shell").Popup(Target & "ファイルへのアクセスに失敗しました。" & vbCrLf & "ドライブが書き込み禁止です。", 0, "ProDeleter 2", vbAbortRetryIgnore + vbExclamation + vbDefaultButton2)
                            If Answer = vbRetry Then
                                MyBase.Show()
                                Me.Invoke(New dg(AddressOf Activate))
                                Continue Do
                            End If
                            If Answer = -1 Then
                                MyBase.Show()
                                Me.Invoke(New dg(AddressOf Activate))
                                Continue Do
                            End If
                            If Answer = vbAbort Then
                                UserCancel = True
                            End If
                            MyBase.Show()
                            Me.Invoke(New dg(AddressOf Activate))
                            Dim Node As New TreeNode()
                            Node.Text = FileName
                            ResultForm.TreeView1.Nodes.Add(Node)
                            Node.Nodes.Add("ファイルへのアクセスに失敗しました。ドライブが書き込み禁止です。")
                            Node.Nodes(0).NodeFont = New Font("MS UI Gothic", 9, FontStyle.Regular)
                            Node.Expand()
                            GoTo NextFile
                        End Try
                        ' Success leaves the retry loop; a -1 handle falls through to the in-use
                        ' popup below.
                        If hWrite.ToInt32() <> -1 Then
                            Exit Do
                        End If
                        Me.Hide()
                        Target = Path.GetFileName(File(FileCount2)) & vbCrLf & vbCrLf
                        Answer = CreateObject("WScript.Shell").Popup(Target & "ファイルへのアクセスに失敗しました。" & vbCrLf & "他のアプリケーションが使用中である可能性があります。", 0, "ProDeleter 2", vbAbortRetryIgnore + vbExclamation + vbDefaultButton2)
                        If Answer = vbRetry Then
                            MyBase.Show()
                            Me.Invoke(New dg(AddressOf Activate))
                            Continue Do
                        End If
                        If Answer = -1 Then
                            MyBase.Show()
                            Me.Invoke(New dg(AddressOf Activate))
                            Continue Do
                        End If
                        If Answer = vbAbort Then
                            UserCancel = True
                        End If
                        MyBase.Show()
                        Me.Invoke(New dg(AddressOf Activate))
                        Dim FailNode As New TreeNode()
                        FailNode.Text = FileName
                        ResultForm.TreeView1.Nodes.Add(FailNode)
                        FailNode.Nodes.Add("ファイルへのアクセスに失敗しました。他のアプリケーションが使用中である可能性があります。")
                        FailNode.Nodes(0).NodeFont = New Font("MS UI Gothic", 9, FontStyle.Regular)
                        FailNode.Expand()
                        GoTo NextFile
                    Loop

                    ' 1 means overwrite with zeros, 0 means the stream is only opened and closed.
                    ' The lambda may lower it to 0 for named streams; Invoke waits for the lambda,
                    ' so the If below sees the final value.
                    Dim Mode As Integer = 1
                    Me.Invoke(New dg(Sub()
                        If StreamNo > 1 Then
                            Mode = 0
                            Label3.Text = "代替データストリーム（ " & StreamNo & "/" & StreamCount & " ）"
                            Label3.Text &= "（ " & StreamName(StreamNo) & " ）"
                        End If
                        Select Case Mode
                            Case 0
                                Label7.Text = "通常削除"
                            Case 1
                                Label7.Text = "Null（ゼロ）値での上書き（ 1/1 ）"
                        End Select
                    End Sub))

                    ' Only the main data stream (StreamNo 1) reaches this block.
                    If Mode > 0 Then    'Null（ゼロ）値で上書きする
                        PassCount = 1
                        PassNo = 1
                        Randomize()
                        For Index As Integer = 0 To 4095
                            Buffer(Index) = 0
                        Next
                        Me.Invoke(New dg(Sub()
                            Label9.Text = "0000000000000000...　 Null を書き込み中"
                            ProgressBar4.Value = 0
                            ' Drops the last five characters, "1/1 ）", and writes PassNo/PassCount
                            ' in their place, giving "…（ 1/1 ）" with one pass.
                            Label7.Text = Mid(Label7.Text, 1, Label7.Text.Length - 5) & PassNo & "/" & PassCount & " ）"
                            Label8.Text = "0%"
                        End Sub))
                        Position = 0
                        ' Writes whole 4096-byte blocks while at least one more byte would remain;
                        ' the rest goes in one write below. Size 10000: blocks at 0 and 4096,
                        ' Position ends at 8192, then 1808 bytes. Size 8192: one block, then a
                        ' final 4096. Size 0: no block and a 0-byte write.
                        Do While Position + 4096 < StreamSize(StreamNo)
                            ' Close runs on the form's thread with CloseOK set so it is not
                            ' refused, then the worker ends itself; the write handle is left as it
                            ' is.
                            If CancelFlag Then
                                CloseOK = True
                                Me.Invoke(New dg(AddressOf Close))
                                th.Abort()
                            End If
                            WriteFile(hWrite, Buffer(0), 4096, WrittenSize, IntPtr.Zero)
                            ' A short write is treated as a disk fault: the program closes after
                            ' the popup and no later file is processed.
                            If WrittenSize < 4096 Then
                                Me.Hide()
                                Target = Path.GetFileName(File(FileCount2)) & vbCrLf & vbCrLf
                                mutexObject.Close()
                                mutexOK = False
                                CreateObject("WScript.Shell").Popup(Target & "ファイルへのアクセスに失敗しました。" & vbCrLf & "ディスクに何らかの問題が発生した可能性があります。" & vbCrLf & "このファイル、及び以降のファイルやフォルダの処理を中止して終了します。", 0, "ProDeleter 2", vbCritical)
                                CloseOK = True
                                Me.Invoke(New dg(AddressOf Close))
                                th.Abort()
                            End If
                            Position += 4096
                            ' Share of this stream written. Size 10000 after the first block: 4096
                            ' / 9999 * 100 = 40.96, truncated to 40.
                            Percent = CInt(Int(Position / (StreamSize(StreamNo) - 1) * 100))
                            ' Calls the form's thread only when the shown percentage would rise,
                            ' rather than after every block.
                            If Percent > ProgressBar4.Value Then
                                Me.Invoke(New dg(Sub()
                                    ' The bars are held below 100 here; each one is set to 100
                                    ' separately when its stage completes.
                                    If Percent < 100 Then
                                        ProgressBar4.Value = Percent
                                    End If
                                    Label8.Text = ProgressBar4.Value & "%"
                                    ' Each line folds the previous level's share into the next.
                                    ' With 1 pass, 1 stream, file 2 of 4 and 50%: pass 50, stream
                                    ' 50, overall 100/4*1 + 50/4 = 37.5, shown as 37.
                                    Percent = CInt(Int(100 / PassCount * (PassNo - 1) + Percent / PassCount))
                                    If Percent < 100 Then
                                        ProgressBar3.Value = Percent
                                    End If
                                    Label6.Text = ProgressBar3.Value & "%"
                                    Percent = CInt(Int(100 / StreamCount * (StreamNo - 1) + Percent / StreamCount))
                                    If Percent < 100 Then
                                        ProgressBar2.Value = Percent
                                    End If
                                    Label5.Text = ProgressBar2.Value & "%"
                                    Percent = CInt(Int(100 / FileCount1 * (FileCount2 - 1) + Percent / FileCount1))
                                    If Percent < 100 Then
                                        ProgressBar1.Value = Percent
                                    End If
                                    Label4.Text = ProgressBar1.Value & "%"
                                End Sub))
                            End If
                        Loop
                        ' Same cancel check as inside the loop, made before the final partial
                        ' write.
                        If CancelFlag Then
                            CloseOK = True
                            Me.Invoke(New dg(AddressOf Close))
                            th.Abort()
                        End If
                        ' Writes the remainder, between 0 and 4096 bytes, so the zeros reach
                        ' exactly the recorded stream length.
                        WriteFile(hWrite, Buffer(0), CInt(StreamSize(StreamNo) - Position), WrittenSize, IntPtr.Zero)
                        ' Pushes the written zeros out of the system cache before the handle is
                        ' closed.
                        FlushFileBuffers(hWrite)
                        Me.Invoke(New dg(Sub()
                            ProgressBar4.Value = 100
                            Label8.Text = "100%"
                        End Sub))
                        Thread.Sleep(100)
                        ' Moves the handle's position back to the start of the file before it is
                        ' closed.
                        SetFilePointer(hWrite, 0, 0, 0)
                    End If
                    ' Closes the handle for every stream, including named streams that were not
                    ' overwritten.
                    CloseHandle(hWrite)
                    Me.Invoke(New dg(Sub()
                        ProgressBar3.Value = 100
                        Label6.Text = "100%"
                    End Sub))
                    Thread.Sleep(100)
                Next

                ' Lets a cancel pressed during the last stream stop the run before the file is
                ' truncated and renamed.
                If CancelFlag Then
                    CloseOK = True
                    Me.Invoke(New dg(AddressOf Close))
                    th.Abort()
                End If

                'ファイルサイズを 0 にする
                Do
                    Target = File(FileCount2)
                    SetAttr(Target, FileAttribute.Normal)
                    hWrite = CreateFile(Target, &H40000000, 0, IntPtr.Zero, 5, &H80000000, IntPtr.Zero)
                    If hWrite.ToInt32() <> -1 Then
                        Exit Do
                    End If
                    Me.Hide()
                    Target = Path.GetFileName(File(FileCount2)) & vbCrLf & vbCrLf
                    Answer = CreateObject("WScript.Shell").Popup(Target & "ファイルへのアクセスに失敗しました。" & vbCrLf & "他のアプリケーションが使用中である可能性があります。", 0, "ProDeleter 2", vbAbortRetryIgnore + vbExclamation + vbDefaultButton2)
                    If Answer = vbRetry Then
                        MyBase.Show()
                        Me.Invoke(New dg(AddressOf Activate))
                    ElseIf Answer <> -1 Then
                        If Answer = vbAbort Then
                            UserCancel = True
                        End If
                        MyBase.Show()
                        Me.Invoke(New dg(AddressOf Activate))
                        Dim Node As New TreeNode()
                        Node.Text = FileName
                        ResultForm.TreeView1.Nodes.Add(Node)
                        Node.Nodes.Add("ファイルへのアクセスに失敗しました。他のアプリケーションが使用中である可能性があります。")
                        Node.Nodes(0).NodeFont = New Font("MS UI Gothic", 9, FontStyle.Regular)
                        Node.Expand()
                        GoTo NextFile
                    Else
                        MyBase.Show()
                        Me.Invoke(New dg(AddressOf Activate))
                    End If
                Loop
                CloseHandle(hWrite)
                Thread.Sleep(100)

                'ランダムなファイル名を作る
                NewName = ""
                Do
                    NewName = ""
                    For Position = 1 To 12
                        If Position = 9 Then
                            NewName &= "."
                        Else
                            NewName &= Chr(CInt(Int(Rnd() * 26) + 97))
                        End If
                    Next
                Loop While System.IO.File.Exists(Path.GetDirectoryName(File(FileCount2)) & "\" & NewName) Or System.IO.File.Exists(Path.GetPathRoot(File(FileCount2)) & NewName)

                'ファイル名を変更する
                Do
                    Try
                        SetAttr(File(FileCount2), FileAttribute.Normal)
                        ' Rename in place; on success File(FileCount2) is updated to the new path,
                        ' while FileName keeps the original for the result tree.
                        System.IO.File.Move(File(FileCount2), Path.GetDirectoryName(File(FileCount2)) & "\" & NewName)
                    Catch ex As Exception
                        Me.Hide()
                        Target = Path.GetFileName(File(FileCount2)) & vbCrLf & vbCrLf
                        Answer = CreateObject("WScript.Shell").Popup(Target & "ファイルへのアクセスに失敗しました。" & vbCrLf & "他のアプリケーションが使用中である可能性があります。", 0, "ProDeleter 2", vbAbortRetryIgnore + vbExclamation + vbDefaultButton2)
                        If Answer = vbRetry Then
                            MyBase.Show()
                            Me.Invoke(New dg(AddressOf Activate))
                            Continue Do
                        End If
                        If Answer = -1 Then
                            MyBase.Show()
                            Me.Invoke(New dg(AddressOf Activate))
                            Continue Do
                        End If
                        If Answer = vbAbort Then
                            UserCancel = True
                        End If
                        MyBase.Show()
                        Me.Invoke(New dg(AddressOf Activate))
                        Dim Node As New TreeNode()
                        Node.Text = FileName
                        ResultForm.TreeView1.Nodes.Add(Node)
                        Node.Nodes.Add("ファイルへのアクセスに失敗しました。他のアプリケーションが使用中である可能性があります。")
                        Node.Nodes(0).NodeFont = New Font("MS UI Gothic", 9, FontStyle.Regular)
                        Node.Expand()
                        GoTo NextFile
                    End Try
                    Exit Do
                Loop
                File(FileCount2) = Path.GetDirectoryName(File(FileCount2)) & "\" & NewName

                'ファイルを別の場所へ移動する
                CreatedDir = ""
                ' Files already in the root folder are not moved; for "D:\x.abc" both the root and
                ' the directory are "D:\".
                If Path.GetPathRoot(File(FileCount2)) <> Path.GetDirectoryName(File(FileCount2)) Then
                    Dim MovePath As String = ""
                    Dim ParentDir As String = ""
                    Dim Separator As String = ""
                    ' On a drive other than the Windows drive the target is the drive root, for
                    ' example "D:\abcdefgh.ijk".
                    If Path.GetPathRoot(File(FileCount2)).Substring(0, 2) <> Environment.GetEnvironmentVariable("windir").Substring(0, 2) Then
                        MovePath = Path.GetPathRoot(File(FileCount2)) & Path.GetFileName(File(FileCount2))
                        Separator = ""
                    End If
                    ' On the Windows drive the target is the common application data folder on
                    ' that drive, built from the file's drive letter and that folder's path minus
                    ' its own first two characters.
                    If Path.GetPathRoot(File(FileCount2)).Substring(0, 2) = Environment.GetEnvironmentVariable("windir").Substring(0, 2) Then
                        MovePath = Path.GetPathRoot(File(FileCount2)).Substring(0, 2) & Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData).Substring(2) & "\" & Path.GetFileName(File(FileCount2))
                        ' GetDirectoryName of a root keeps its trailing backslash and of a folder
                        ' does not, so a separator is needed only in the second case.
                        Separator = "\"
                    End If
                    ' Appends "(2)" before the extension until the name is free: "D:\abcdefgh.ijk"
                    ' becomes "D:\abcdefgh(2).ijk", then "D:\abcdefgh(2)(2).ijk".
                    Do While System.IO.File.Exists(MovePath)
                        MovePath = Path.GetDirectoryName(MovePath) & Separator & Path.GetFileNameWithoutExtension(MovePath) & "(2)" & Path.GetExtension(MovePath)
                    Loop
                    Do
                        Try
                            ' Walks upward to the highest folder that does not yet exist so it can
                            ' be removed after the delete. For "C:\X\Y\f" with X missing,
                            ' CreatedDir ends as "C:\X".
                            If Not Directory.Exists(Path.GetDirectoryName(MovePath)) Then
                                CreatedDir = MovePath
                                ParentDir = Path.GetDirectoryName(MovePath)
                                Do While Not Directory.Exists(ParentDir)
                                    CreatedDir = ParentDir
                                    ParentDir = Path.GetDirectoryName(ParentDir)
                                Loop
                                Directory.CreateDirectory(Path.GetDirectoryName(MovePath))
                            End If
                            SetAttr(File(FileCount2), FileAttribute.Normal)
                            System.IO.File.Move(File(FileCount2), MovePath)
                        Catch ex As Exception
                            Me.Hide()
                            Target = Path.GetFileName(File(FileCount2)) & vbCrLf & vbCrLf
                            Answer = CreateObject("WScript.Shell").Popup(Target & "ファイルへのアクセスに失敗しました。" & vbCrLf & "他のアプリケーションが使用中である可能性があります。", 0, "ProDeleter 2", vbAbortRetryIgnore + vbExclamation + vbDefaultButton2)
                            If Answer = vbRetry Then
                                MyBase.Show()
                                Me.Invoke(New dg(AddressOf Activate))
                                Continue Do
                            End If
                            If Answer = -1 Then
                                MyBase.Show()
                                Me.Invoke(New dg(AddressOf Activate))
                                Continue Do
                            End If
                            If Answer = vbAbort Then
                                UserCancel = True
                            End If
                            MyBase.Show()
                            Me.Invoke(New dg(AddressOf Activate))
                            Dim Node As New TreeNode()
                            Node.Text = FileName
                            ResultForm.TreeView1.Nodes.Add(Node)
                            Node.Nodes.Add("ファイルへのアクセスに失敗しました。他のアプリケーションが使用中である可能性があります。")
                            Node.Nodes(0).NodeFont = New Font("MS UI Gothic", 9, FontStyle.Regular)
                            Node.Expand()
                            GoTo NextFile
                        End Try
                        Exit Do
                    Loop
                    ' Later steps and their messages use the moved path.
                    File(FileCount2) = MovePath
                End If

                '日時を変更する
                Do
                    Try
                        SetAttr(File(FileCount2), FileAttribute.Normal)
                        System.IO.File.SetCreationTime(File(FileCount2), CDate("2000/1/1 0:0:0"))
                        System.IO.File.SetLastWriteTime(File(FileCount2), CDate("2000/1/1 0:0:0"))
                        System.IO.File.SetLastAccessTime(File(FileCount2), CDate("2000/1/1 0:0:0"))
                    Catch ex As Exception
                        Me.Hide()
                        Target = Path.GetFileName(File(FileCount2)) & vbCrLf & vbCrLf
                        Answer = CreateObject("WScript.Shell").Popup(Target & "ファイルへのアクセスに失敗しました。" & vbCrLf & "他のアプリケーションが使用中である可能性があります。", 0, "ProDeleter 2", vbAbortRetryIgnore + vbExclamation + vbDefaultButton2)
                        If Answer = vbRetry Then
                            MyBase.Show()
                            Me.Invoke(New dg(AddressOf Activate))
                            Continue Do
                        End If
                        If Answer = -1 Then
                            MyBase.Show()
                            Me.Invoke(New dg(AddressOf Activate))
                            Continue Do
                        End If
                        If Answer = vbAbort Then
                            UserCancel = True
                        End If
                        MyBase.Show()
                        Me.Invoke(New dg(AddressOf Activate))
                        Dim Node As New TreeNode()
                        Node.Text = FileName
                        ResultForm.TreeView1.Nodes.Add(Node)
                        Node.Nodes.Add("ファイルへのアクセスに失敗しました。他のアプリケーションが使用中である可能性があります。")
                        Node.Nodes(0).NodeFont = New Font("MS UI Gothic", 9, FontStyle.Regular)
                        Node.Expand()
                        GoTo NextFile
                    End Try
                    Exit Do
                Loop

                'ファイルを削除する
                Do
                    Try
                        SetAttr(File(FileCount2), FileAttribute.Normal)
                        ' After the file is gone, any folder tree made by the move step is removed
                        ' together with its contents.
                        System.IO.File.Delete(File(FileCount2))
                        If CreatedDir <> "" Then
                            Directory.Delete(CreatedDir, True)
                        End If
                    Catch ex As Exception
                        Me.Hide()
                        Target = Path.GetFileName(File(FileCount2)) & vbCrLf & vbCrLf
                        Answer = CreateObject("WScript.Shell").Popup(Target & "ファイルへのアクセスに失敗しました。" & vbCrLf & "他のアプリケーションが使用中である可能性があります。", 0, "ProDeleter 2", vbAbortRetryIgnore + vbExclamation + vbDefaultButton2)
                        If Answer = vbRetry Then
                            MyBase.Show()
                            Me.Invoke(New dg(AddressOf Activate))
                            Continue Do
                        End If
                        If Answer = -1 Then
                            MyBase.Show()
                            Me.Invoke(New dg(AddressOf Activate))
                            Continue Do
                        End If
                        If Answer = vbAbort Then
                            UserCancel = True
                        End If
                        MyBase.Show()
                        Me.Invoke(New dg(AddressOf Activate))
                        Dim Node As New TreeNode()
                        Node.Text = FileName
                        ResultForm.TreeView1.Nodes.Add(Node)
                        Node.Nodes.Add("ファイルへのアクセスに失敗しました。他のアプリケーションが使用中である可能性があります。")
                        Node.Nodes(0).NodeFont = New Font("MS UI Gothic", 9, FontStyle.Regular)
                        Node.Expand()
                        GoTo NextFile
                    End Try
                    Exit Do
                Loop

                ' Marks the file done and sets the overall bar to done/total: file 2 of 4 gives
                ' 50%.
                Me.Invoke(New dg(Sub()
                    ProgressBar2.Value = 100
                    Label5.Text = "100%"
                    Percent = CInt(Int(FileCount2 / FileCount1 * 100))
                    If Percent < 100 Then
                        ProgressBar1.Value = Percent
                    End If
                    Label4.Text = ProgressBar1.Value & "%"
                End Sub))
                Thread.Sleep(100)
            End If
' Target of every GoTo for a skipped file; those files do not get the progress update above.
NextFile:
        Loop While FileCount2 <> FileCount1

        ' Shows 100% even when the last file jumped to NextFile.
        Me.Invoke(New dg(Sub()
            ProgressBar1.Value = 100
            Label4.Text = "100%"
        End Sub))
        Thread.Sleep(100)
    End Sub

    ''' <summary>
    ''' Disabling the button prevents repeated clicks; the worker acts on the flag at its next
    ''' check.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click 'キャンセルボタンをクリックしたときの処理は
        Button1.Enabled = False 'ボタンを[使用不可]にする
        CancelFlag = True   'キャンセルフラグを立てる
    End Sub

    ''' <summary>
    ''' Toggles between the collapsed (135) and expanded (285) layouts, using the current height to
    ''' tell which is showing.
    ''' </summary>
    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked 'リンクボタンをクリックしたときの処理は
        If Me.Size.Height = 285 Then  '全部表示されている場合
            LinkLabel1.Text = "詳細を表示する"  ' [テキスト] に "詳細を表示する" と設定する
            Me.Size = New Size(370, 135)                           'フォームのサイズ
            Button1.Location = New System.Drawing.Point(259, 71)    'ボタンの場所
            Label2.Hide()   '現在のファイルを非表示にする
            Label5.Hide()   '0%(ファイルの処理の進捗パーセント)を非表示にする
            Label3.Hide()   '現在のデータストリームを非表示にする
            Label6.Hide()   '0%(データストリームの処理の進捗パーセント)を非表示にする
            Label7.Hide()   '処理方式を非表示にする
            Label8.Hide()   '0%(書き込みの進捗パーセント)を非表示にする
            Label9.Hide()   '別の乱数を書き込み中を非表示にする
            ProgressBar2.Hide() '現在のファイルのプログレスバーを非表示にする
            ProgressBar3.Hide() '現在のデータストリームのプログレスバーを非表示にする
            ProgressBar4.Hide() '書き込みのプログレスバーを非表示にする
        Else                                '一部表示されている場合
            LinkLabel1.Text = "詳細を表示しない"    ' [テキスト] に "詳細を表示しない" と設定する
            Me.Size = New Size(370, 285)                             'フォームのサイズ
            Button1.Location = New System.Drawing.Point(259, 221)    'ボタンの場所
            Label2.Show()   '現在のファイルを表示にする
            Label5.Show()   '0%(ファイルの処理の進捗パーセント)を表示にする
            Label3.Show()   '現在のデータストリームを表示にする
            Label6.Show()   '0%(データストリームの処理の進捗パーセント)を表示にする
            Label7.Show()   '処理方式を表示にする
            Label8.Show()   '0%(書き込みの進捗パーセント)を表示にする
            Label9.Show()   '別の乱数を書き込み中を表示にする
            ProgressBar2.Show() '現在のファイルのプログレスバーを表示にする
            ProgressBar3.Show() '現在のデータストリームのプログレスバーを表示にする
            ProgressBar4.Show() '書き込みのプログレスバーを表示にする
        End If
    End Sub

    ''' <summary>
    ''' MainProcess hides and shows this form from its own thread, th. The window belongs to the thread
    ''' that created it, so the change is handed to that thread.
    ''' </summary>
    Protected Overrides Sub SetVisibleCore(ByVal value As Boolean)
        ' Invoke waits for the form's thread, where this method runs again and takes the Else
        ' branch, so Hide and Show from the worker return only after the change is made.
        If Thread.CurrentThread Is th Then
            Invoke(New Action(Of Boolean)(AddressOf SetVisibleCore), value)
        Else
            MyBase.SetVisibleCore(value)
        End If
    End Sub

    ''' <summary>
    ''' While the worker has not set CloseOK, a close from the user or the system is turned into a
    ''' cancel request and the window stays open.
    ''' </summary>
    Private Sub Form2_Closing(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing  'フォームが閉じられるときの処理は

        'まだ処理が完了していない場合に
        If Not CloseOK Then

            '閉じない
            e.Cancel = True

            'キャンセルフラグを立てる
            CancelFlag = True

        End If
    End Sub
End Class
