Imports System.Runtime.InteropServices ' DLLImport

Module MidiInOut

    ''' <summary>
    ''' Handles and buffer addresses are 32-bit Integers, so these declarations fit only a 32-bit
    ''' process.
    ''' </summary>
    Public Declare Function midiInAddBuffer Lib "winmm.dll" (ByVal hMidiIn As Integer, ByRef lpMidiInHdr As MIDIHDR, ByVal uSize As Integer) As Integer
    Public Declare Function MidiInClose Lib "winmm.dll" Alias "midiInClose" (ByVal hMidiIn As Integer) As Integer
    Public Declare Function midiInGetDevCaps Lib "winmm.dll" Alias "midiInGetDevCapsA" (ByVal uDeviceID As Integer, ByRef lpCaps As MIDIINCAPS, ByVal uSize As Integer) As Integer
    Public Declare Function midiInGetErrorText Lib "winmm.dll" Alias "midiInGetErrorTextA" (ByVal wError As Integer, ByVal lpText As String, ByVal uSize As Integer) As Integer
    Public Declare Function midiInGetNumDevs Lib "winmm.dll" () As Integer
    Public Declare Function midiInMessage Lib "winmm.dll" (ByVal hMidiIn As Integer, ByVal msg As Integer, ByVal dw1 As Integer, ByVal dw2 As Integer) As Integer
    Public Declare Function midiInOpen Lib "winmm.dll" (ByRef lphMidiIn As Integer, ByVal uDeviceID As Integer, ByVal dwCallback As MidiIn_Callback, ByVal dwInstance As Integer, ByVal dwFlags As Integer) As Integer
    Public Declare Function midiInPrepareHeader Lib "winmm.dll" (ByVal hMidiIn As Integer, ByRef lpMidiInHdr As MIDIHDR, ByVal uSize As Integer) As Integer
    Public Declare Function midiInReset Lib "winmm.dll" (ByVal hMidiIn As Integer) As Integer
    Public Declare Function midiInStart Lib "winmm.dll" (ByVal hMidiIn As Integer) As Integer
    Public Declare Function midiInStop Lib "winmm.dll" (ByVal hMidiIn As Integer) As Integer
    Public Declare Function midiInUnprepareHeader Lib "winmm.dll" (ByVal hMidiIn As Integer, ByRef lpMidiInHdr As MIDIHDR, ByVal uSize As Integer) As Integer
    Public Declare Function midiOutClose Lib "winmm.dll" (ByVal hMidiOut As Integer) As Integer
    Public Declare Function midiOutGetDevCaps Lib "winmm.dll" Alias "midiOutGetDevCapsA" (ByVal uDeviceID As Integer, ByRef lpCaps As MIDIOUTCAPS, ByVal uSize As Integer) As Integer
    Public Declare Function midiOutGetErrorText Lib "winmm.dll" Alias "midiOutGetErrorTextA" (ByVal mmrError As Integer, ByVal lpText As String, ByVal uSize As Integer) As Integer
    Public Declare Function midiOutGetNumDevs Lib "winmm" () As Integer
    Public Declare Function midiOutLongMsg Lib "winmm.dll" (ByVal hMidiOut As Integer, ByRef lpMidiOutHdr As MIDIHDR, ByVal uSize As Integer) As Integer
    Public Declare Function MIDIOutOpen Lib "winmm.dll" Alias "midiOutOpen" (ByRef lphMidiOut As Integer, ByVal uDeviceID As Integer, ByVal dwCallback As Integer, ByVal dwCallbackInstance As Integer, ByVal dwFlags As Integer) As Integer
    Public Declare Function midiOutPrepareHeader Lib "winmm.dll" (ByVal hMidiOut As Integer, ByRef lpMidiOutHdr As MIDIHDR, ByVal uSize As Integer) As Integer
    Public Declare Function midiOutReset Lib "winmm.dll" (ByVal hMidiOut As Integer) As Integer
    Public Declare Function midiOutShortMsg Lib "winmm.dll" (ByVal hMidiOut As Integer, ByVal dwMsg As Integer) As Integer
    Public Declare Function midiOutUnprepareHeader Lib "winmm.dll" (ByVal hMidiOut As Integer, ByRef lpMidiOutHdr As MIDIHDR, ByVal uSize As Integer) As Integer
    Public Declare Function GlobalAlloc Lib "kernel32" (ByVal wFlags As Integer, ByVal dwBytes As Integer) As IntPtr
    Public Declare Function GlobalFree Lib "kernel32" (ByVal ptr As IntPtr) As IntPtr
    Public Declare Sub Sleep Lib "kernel32" (ByVal dwMilliseconds As Integer)

    Public Const MM_MIM_OPEN = &H3C1
    Public Const MM_MIM_CLOSE = &H3C2
    Public Const MM_MIM_DATA = &H3C3
    Public Const MM_MIM_LONGDATA = &H3C4
    Public Const MM_MIM_ERROR = &H3C5
    Public Const MM_MIM_LONGERROR = &H3C6
    Public Const MM_MIM_MOREDATA = &H3CC
    Public Const MHDR_DONE = &H1
    Public Const MHDR_INQUEUE = &H4
    Public Const MHDR_PREPARED = &H2
    Public Const MHDR_VALID = &H7
    Public Const MMSYSERR_NOERROR = 0
    Public Const MIDIERR_STILLPLAYING = 65
    Public Const CALLBACK_FUNCTION = &H30000
    Public Const MAXPNAMELEN As Short = 32
    Public Const MAXMSG As Short = 30000 ' Max midi input buffer count
    Public Const MAXSYX = 61000 ' max total sys-ex bytes
    Public Const SYXSIZE95 As Short = 138 ' size of per Win95 header
    ''' <summary>
    ''' Not constant. It must be set before OpenMidiPort allocates headers.
    ''' </summary>
    Public SYXSIZE As Integer ' size of per win32 header
    Public Const NUMHDRS95 As Short = 199 ' # of Win95 headers
    ''' <summary>
    ''' Not constant. The header loops run from 0 to this value inclusive.
    ''' </summary>
    Public NUMHDRS As Short ' # of win32 headers

    Public hMidiIn As Integer ' midi in handle
    Public hMidiOut As Integer ' midi out handle
    Public mDevIn As Integer ' midi in device #
    Public mDevOut As Integer ' midi out device #
    Public InCount As Integer ' index counter
    Public LastCount As Integer
    ''' <summary>
    ''' Sized to match the wrap past MAXMSG in the callback.
    ''' </summary>
    Public InMsg(MAXMSG) As UInt32 ' input midi message
    Public InParam1(MAXMSG) As Int32 ' input first parameter
    Public InVector(MAXMSG) As SYXCOUNTERS
    Public InSyx As Integer
    Public ErrFlag As Integer
    Public SyxCount As Integer ' nuynber of bytes of sys-ex data
    Public HdrCount As Integer
    Public SaveCount As Integer
    Public MoreData As Integer

    <StructLayout(LayoutKind.Sequential)>
    Public Structure MIDIHDR
        Public lpData As Integer
        Public dwBufferLength As Integer
        Public dwBytesRecorded As Integer
        Public dwUser As Integer
        Public dwFlags As Integer
        Public lpNext As Integer
        Public Reserved As Integer
        Public dwOffset As Integer
        Public dwReserved1 As Integer ' these 4 fields are used internally
        Public dwReserved2 As Integer ' by the driver !
        Public dwReserved3 As Integer
        Public dwReserved4 As Integer
    End Structure

    ''' <summary>
    ''' ptr keeps the allocation for GlobalFree; hdr.lpData holds the same address as an Integer.
    ''' </summary>
    Public Structure MIDIHDRPOOL ' use to track myhdr's
        ' in upper manageable segments
        Dim ptr As IntPtr
        Dim hdr As MIDIHDR
    End Structure
    Public mHdrs() As MIDIHDRPOOL ' pool of myhdr's
    Public mHdrData() As SYXIN ' pool of data
    Public SyxString() As Byte ' string to store monitor sys-ex data

    Public Delegate Sub MidiIn_Callback(hMidiIn As Integer, wMsg As UInt32, dwInstance As Integer, dwParam1 As Integer, dwParam2 As Integer)

    <StructLayout(LayoutKind.Sequential, pack:=1)>
    Public Structure MIDIOUTCAPS
        Public wMid As UInt16 ' manufacturer ID
        Public wPid As UInt16 ' product ID
        Public vDriverVersion As UInt32 ' version of the driver
        ''' <summary>
        ''' Declare defaults to ANSI, which matches the "A" entry points; the name is a fixed
        ''' 32-byte field.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValTStr, SizeConst:=MAXPNAMELEN)> Public szPname As String
        Public wTechnology As UInt16 ' type of device
        Public wVoices As UInt16 ' # of voices
        Public wNotes As UInt16 ' # of notes
        Public wChannelMask As UInt16 ' # of channels
        Public dwSupport As UInt32 ' functionality supported by driver
    End Structure

    <StructLayout(LayoutKind.Sequential, pack:=1)>
    Public Structure MIDIINCAPS
        Public wMid As UInt16 ' manufacturer ID
        Public wPid As UInt16 ' product ID
        Public vDriverVersion As UInt32 ' version of the driver
        <MarshalAs(UnmanagedType.ByValTStr, SizeConst:=MAXPNAMELEN)> Public szPname As String
        Public dwSupport As UInt32 ' functionality supported by driver
    End Structure

    Public mDevCaps() As MIDIINCAPS ' in device capabilities

    Public MidiOpenIn As Boolean
    Public MidiOpenOut As Boolean
    Public MidiAlloc As Boolean
    Public PassSysex As Boolean
    Public TrackMidi As Boolean

    Public Sub SetMidiDevice()
        On Error GoTo EndSet

        Dim mDev As Integer ' midi out device id number
        Dim InCaps As MIDIINCAPS
        Dim OutCaps As MIDIOUTCAPS
        Dim retCode As Integer
        Dim MaxNum As Integer
        Dim Mystring As String
        Dim MyStart As String = "loop"
        Dim MyTry As String = "UA-101"

        mDevIn = 0
        mDevOut = 0
        InCaps = New MIDIINCAPS
        OutCaps = New MIDIOUTCAPS
        MaxNum = midiInGetNumDevs()

        ' get midi in capabilities for each of the devices
        frmMain.InCombo.Items.Clear()
        ' Combo index equals device id only because every device is added in order.
        For mDev = 0 To MaxNum - 1
            retCode = midiInGetDevCaps(mDev, InCaps, Marshal.SizeOf(InCaps))
            If retCode Then
                Mystring = "GetCaps In"
                MidiErrIn(Mystring, retCode)
                ' On failure, the remaining devices are not listed.
                Exit For
            End If
            frmMain.InCombo.Items.Add(InCaps.szPname)
            ' InStr returns a position, so any match is nonzero. The last device whose name
            ' matches wins; if none matches, device 0 is used.
            If InStr(UCase(InCaps.szPname), UCase(MyStart)) Then mDevIn = mDev
        Next mDev
        ' With no devices the combo is empty, so this throws and jumps to EndSet.
        frmMain.InCombo.SelectedIndex = mDevIn

        ' get midi out capabilities for each of the devices
        frmMain.OutCombo.Items.Clear()
        MaxNum = midiOutGetNumDevs()
        For mDev = 0 To MaxNum - 1
            retCode = midiOutGetDevCaps(mDev, OutCaps, Marshal.SizeOf(OutCaps))
            If retCode Then
                MsgBox("midiOutGetDevCaps Error: " & retCode)
                Exit For
            End If
            frmMain.OutCombo.Items.Add(OutCaps.szPname)
            If InStr(UCase(OutCaps.szPname), UCase(MyTry)) Then mDevOut = mDev
        Next
        frmMain.OutCombo.SelectedIndex = mDevOut

        Exit Sub
EndSet:
        MessageBox.Show("You need at least at least one midi inout and output", "Done", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)

    End Sub

    Private zhandle As GCHandle

    Public Sub SysExAdd(ByRef Num As Integer, ByVal Myalloc As Boolean)

        ' add a response buffer for each header
        ' it is added back to the end of the present position in
        ' the queue hence maintained the fifo structure

        Dim result As Integer
        Dim hdrSize As Integer
        Dim ptr As IntPtr
        Dim Mystring As String

        ' allocate a new block of memory if needed
        If Myalloc Then
            ' With flags 0 (fixed memory), the returned handle is itself the address used as
            ' lpData.
            ptr = GlobalAlloc(0, SYXSIZE)
            mHdrs(Num).ptr = ptr
            mHdrs(Num).hdr.lpData = ptr ' attach to vb myhdr buffer
        End If

        ' reset the header values
        mHdrs(Num).hdr.dwBufferLength = SYXSIZE ' maximum hdr size
        mHdrs(Num).hdr.dwBytesRecorded = 0 ' bytes in use
        mHdrs(Num).hdr.dwUser = Num ' hdr number
        ' Clears the flags so prepare sees a fresh header, including when the header is reused
        ' from the callback.
        mHdrs(Num).hdr.dwFlags = 0 ' clear all flags
        hdrSize = Marshal.SizeOf(mHdrs(Num).hdr)

        result = midiInPrepareHeader(hMidiIn, mHdrs(Num).hdr, hdrSize)

        If result <> MMSYSERR_NOERROR Then
            Mystring = "Prepare header In"
            MidiErrIn(Mystring, result)
        Else
            result = midiInAddBuffer(hMidiIn, mHdrs(Num).hdr, hdrSize)
            If result <> MMSYSERR_NOERROR Then
                Mystring = "AddBuffer In"
                MidiErrIn(Mystring, result)
            Else
                ' Set only after the buffer is queued. The callback compares its header index
                ' against this value.
                mHdrData(Num).MyHdr = Num ' use in check back to see i.f. underlying buffer
                result = MMSYSERR_NOERROR ' has not been changed
            End If
        End If

    End Sub

    Public Structure SYXCOUNTERS
        Dim SyxStart As Integer
        Dim SyxLength As Integer
        Dim HdrCount As Integer
    End Structure

    Public mSyxCounters() As SYXCOUNTERS
    Public lastSyxStart As Integer = 0
    Public lastSyxLength As Integer = 0

    Public Structure SYXIN ' sys-ex data buffer corresponding to a given header
        Dim SyxData As Byte()
        Dim MyHdr As Integer
    End Structure

    Public Function FromMidiLongMsg(ptrhdr As Integer) As Integer

        Dim ptr As IntPtr
        Dim MyHdr As MIDIHDR
        Dim Length As Integer

        ' get information on the device context that was handed to the
        ' application callback.
        ptr = ptrhdr
        MyHdr = Marshal.PtrToStructure(ptr, GetType(MIDIHDR))

        ' extract the sys-ex data but only the portion that is there
        ' not all of the data may not be that specified in the pool
        ' size (syxsize) use the last count instead
        Length = MyHdr.dwBytesRecorded
        ' Copies into the slot of the returned header, dwUser. SyxData there must already hold
        ' at least dwBytesRecorded bytes.
        Marshal.Copy(MyHdr.lpData, mHdrData(MyHdr.dwUser).SyxData, 0, Length)

        Return MyHdr.dwUser

    End Function

    ''' <summary>
    ''' Held in a module field so the delegate stays alive for as long as winmm can call it; a
    ''' delegate that is only passed to midiInOpen could be collected while the device is open.
    ''' </summary>
    Public MyDelegate As New MidiIn_Callback(AddressOf MidiInCallBack)

    ''' <summary>
    ''' Called by winmm, not by the form. On Error Resume Next keeps any exception from leaving this
    ''' method into native code.
    ''' </summary>
    Public Sub MidiInCallBack(hMidiIn As Integer, wMsg As UInt32, dwInstance As Integer, dwParam1 As Integer, dwParam2 As Integer)
        'doing it that way must not raiser an error if the program closes
        On Error Resume Next

        Dim mResult As Integer
        Dim Myhdr As Integer
        Dim mylength As Integer

        Select Case wMsg
            Case MM_MIM_DATA, MM_MIM_MOREDATA ' short message
                If TrackMidi Then
                    InCount = InCount + 1
                    ' The arrays have 30001 slots (0 to 30000). Because the counter is bumped
                    ' before storing, the first message after OpenMidiPort lands in slot 1.
                    If InCount = MAXMSG + 1 Then InCount = 0
                    InMsg(InCount) = wMsg
                    InParam1(InCount) = dwParam1
                End If
                ' output to doop
                mResult = midiOutShortMsg(hMidiOut, dwParam1)
                If wMsg = MM_MIM_MOREDATA Then MoreData = MoreData + 1 'to trap and check for over runs

            Case MM_MIM_LONGDATA ' long message (sys-ex)
                ' System-exclusive messages are logged even when TrackMidi is off.
                InCount = InCount + 1
                If InCount = MAXMSG + 1 Then InCount = 0
                InMsg(InCount) = wMsg
                ' check header that data is in is the correct one...
                ' it normally is, so we track its moves

                Myhdr = FromMidiLongMsg(dwParam1)
                ' dwUser was set to the header's index in SysExAdd, so Myhdr is that index.
                ' HdrCount is the index expected next.
                If mHdrData(HdrCount).MyHdr <> Myhdr Then
                    ' abnormal situation, but we probably slipped behind or got ahead with this presentation
                    ' hopefully prepared headers are not being dropped.
                    ' hunt until we find it normally should be before and one behind
                    ' we should no go backwards to search but will check ahead just in case
                    For i = 0 To NUMHDRS
                        HdrCount = i
                        If mHdrData(HdrCount).MyHdr = Myhdr Then Exit For
                    Next
                End If
                If mHdrData(HdrCount).MyHdr = Myhdr Then
                    ' all is fine you are tracking the right buffer...
                    ' just copy the information over
                    ' This works as it should just like in c++
                    ' capture the position information for the data ...
                    ' useful for retrieval... more practical than saving all the information
                    ' in a vector allocated for all syx.. size m?
                    InVector(InCount).HdrCount = HdrCount
                    ' Stores where this message starts in SyxString, so it can be found later
                    ' without keeping every header.
                    InVector(InCount).SyxStart = SyxCount
                    InVector(InCount).SyxLength = mHdrs(HdrCount).hdr.dwBytesRecorded
                    ' SyxString stores it all in a vector of length m? should be enough?

                    For i = 0 To mHdrs(HdrCount).hdr.dwBytesRecorded - 1
                        SyxString(SyxCount + i) = mHdrData(HdrCount).SyxData(i)
                    Next
                    SyxCount = SyxCount + mHdrs(HdrCount).hdr.dwBytesRecorded
                    ' Wraps only after the limit is passed, so one write can run past MAXSYX by up
                    ' to a header's length. For example, 60990 plus 138 reaches 61128, and
                    ' SyxString must be sized for that.
                    If SyxCount >= MAXSYX Then SyxCount = 0 ' if buffer size reached set to 0

                    ' clear out this header's record
                    If mHdrs(HdrCount).hdr.dwBytesRecorded Then
                        ' ignore this header throw it away
                        ' if no record of the buffer transmitted
                        ' these are thrown away
                        If PassSysex Then MidiSendLong(mHdrData(HdrCount).SyxData, mHdrs(HdrCount).hdr.dwBytesRecorded) ' back out
                        ' Re-prepares the same memory (no new allocation) and queues it at the
                        ' tail, so the ring order matches HdrCount.
                        SysExAdd(HdrCount, False) ' return the same thing
                    End If

                    ' bump header queue index
                    HdrCount = HdrCount + 1
                    ' NUMHDRS + 1 headers exist (0 to NUMHDRS), so this wraps the ring back to 0.
                    If HdrCount = NUMHDRS + 1 Then HdrCount = 0

                Else
                    ' we are using the wrong buffer somehow
                    ' cant figure it out so we just want to drop down to equipment and hope it continues
                    ' log the error and take note it happens but ignore it really other than that
                    ErrFlag = ErrFlag + 1
                End If

            Case Else
                ' do nulls
        End Select

    End Sub

    Public Sub MidiErrIn(ByRef mOpt As String, ByRef retCode As Integer)

        Dim errText As String
        Dim result As Integer

        errText = StrDup(128, " ") ' 127 chars plus terminator
        result = midiInGetErrorText(retCode, errText, 128)
        MsgBox("Operation: " & mOpt & vbCrLf & errText)

    End Sub

    Public Sub MidiErrOut(ByRef mOpt As String, ByRef retCode As Integer)  ' retrieve midi pout error message

        Dim errText As String
        Dim result As Integer

        errText = StrDup(128, " ") ' 127 chars plus terminator
        result = midiOutGetErrorText(retCode, errText, 128)
        MsgBox("Operation: " & mOpt & vbCrLf & errText)

    End Sub

    Public Sub MidiSendShort(ByVal MidiString As String)

        Dim retCode As Integer
        Dim Mystring As String
        Dim bvalue As Integer
        Dim chan As Integer
        Dim value1 As Integer
        Dim value2 As Integer
        Dim MSG As Integer
        Dim B As String

        If hMidiOut = 0 Then Exit Sub
        B = MidiString
        ' Takes two or three hex byte pairs. For example, "903C7F" gives bvalue &H90, chan &H3C
        ' and value1 &H7F. A 4-character string sends a two-byte message with value1 = 0.
        bvalue = Val("&H" & Mid$(B, 1, 2))
        chan = Val("&H" & Mid$(B, 3, 2))
        If Len(B) = 4 Then
            value1 = 0
        Else
            value1 = Val("&H" & Mid$(B, 5, 2))
        End If

        ' Packs status into the low byte, so "903C7F" becomes &H7F3C90.
        MSG = packdword(0, value1, chan, bvalue)
        retCode = midiOutShortMsg(hMidiOut, MSG)
        If retCode Then
            Mystring = "Short Message"
            MidiErrOut(Mystring, retCode)
        End If

    End Sub

    Public Function packdword(ByVal i1 As Integer, ByVal i2 As Integer, ByVal i3 As Integer, ByVal i4 As Integer) As Int64

        ' i1 is ignored. With byte inputs the result fits in 24 bits and is narrowed to Integer by
        ' the caller.
        Return i2 * &H10000 + i3 * &H100 + i4

    End Function

    ' send sys-ex ,any length, and function does block handling, when necessary
    ' highest level sending function

    Public Sub MidiSendLong(msg() As Byte, ByVal size As Integer)

        Dim Header As MIDIHDR
        Dim Hdrsize As Integer
        Dim result As Integer

        If hMidiOut = 0 Then Exit Sub

        ' size must not exceed msg's length, or Marshal.Copy throws.
        Header.lpData = GlobalAlloc(0, size)
        Marshal.Copy(msg, 0, Header.lpData, size)
        Header.dwBufferLength = size
        Header.dwBytesRecorded = 0
        Header.dwFlags = 0
        Hdrsize = Marshal.SizeOf(Header)

        result = midiOutPrepareHeader(hMidiOut, Header, Hdrsize)

        ' The message is sent only if prepare succeeded, and a failure of either is reported.
        ' Unprepare and free run either way, once the driver has finished with the buffer.
        If result = MMSYSERR_NOERROR Then result = midiOutLongMsg(hMidiOut, Header, Hdrsize)
        If result Then MidiErrOut("Long Message", result)

        Do
            result = midiOutUnprepareHeader(hMidiOut, Header, Hdrsize)
            If result = MIDIERR_STILLPLAYING Then Sleep(1)
        Loop While result = MIDIERR_STILLPLAYING
        GlobalFree(Header.lpData)

    End Sub

    Public Sub LongMidiMsg(ByRef AnyNumber As Integer)

    End Sub

    Public Sub OpenMidiPort()

        ' open midi port
        Dim result As Integer
        Dim i As Short
        Dim zerr As String

        InCount = 0
        LastCount = 0
        MoreData = 0
        ErrFlag = 0
        InSyx = 0
        SyxCount = 0
        HdrCount = 0
        SaveCount = 0

        If Not MidiOpenIn Then
            result = midiInOpen(hMidiIn,
                                           mDevIn,
                                           MyDelegate,
                                           0,
                                           CALLBACK_FUNCTION)
            If result Then
                zerr = "Open In"
                MidiErrIn(zerr, result)
                Exit Sub ' error
            End If
            frmMain.TxtMidi.Text += "MIDI IN Open" & vbCrLf
        End If

        MidiOpenIn = True ' must be true to cloose down correctly

        ' If opening the output fails below, Exit Sub leaves input started with no headers queued
        ' and MidiAlloc still False.
        result = midiInStart(hMidiIn)
        If result Then
            zerr = "Start In"
            MidiErrIn(zerr, result)
            Exit Sub ' error
        End If

        If Not MidiOpenOut Then
            result = MIDIOutOpen(hMidiOut, mDevOut, 0, 0, 0)

            If result Then
                zerr = "Open Out"
                MidiErrOut(zerr, result)
                Exit Sub
            End If
            frmMain.TxtMidi.Text += "MIDI OUT Open" & vbCrLf
        End If

        MidiOpenOut = True
        frmMain.cmdTestTone.Enabled = True
        frmMain.cmdGM.Enabled = True

        'allocate memory for headers (for MIDI IN callback fn)
        If Not MidiAlloc Then

            ' pin the array so that the runtime will not relocate it
            zhandle = GCHandle.Alloc(mHdrs, GCHandleType.Pinned)

            ' Queues NUMHDRS + 1 headers. Before this runs, SYXSIZE and NUMHDRS must be set and
            ' mHdrs and mHdrData dimensioned to at least NUMHDRS.
            For i = 0 To NUMHDRS
                SysExAdd(i, True)
            Next i
        End If

        ' Stays true across reopens, so the headers are allocated only once until CloseMidiPort
        ' frees them.
        MidiAlloc = True

        frmMain.InCombo.Enabled = False
        frmMain.OutCombo.Enabled = False

    End Sub

    Public Sub CloseMidiPort()

        Dim result As Integer ' return code
        Dim zerr As String ' error message
        Dim i As Short
        Dim F As IntPtr ' free flag

        If MidiOpenIn Or MidiOpenOut Then frmMain.TxtMidi.Text += "Please wait ..." & vbCrLf

        ' Lets the "Please wait" text paint before the blocking stop, reset and close calls.
        Application.DoEvents()

        If MidiOpenIn Then
            result = midiInStop(hMidiIn)
            If result Then
                zerr = "Stop In"
                MidiErrIn(zerr, result)
            End If


            ' Returns all queued headers. midiInClose fails while buffers are still queued, so
            ' this must come before the close.
            result = midiInReset(hMidiIn) ' sends back all the sys-ex bufgfers
            If result Then
                zerr = "Reset In"
                MidiErrIn(zerr, result)
            End If


            If MidiAlloc Then
                For i = 0 To NUMHDRS
                    result = midiInUnprepareHeader(hMidiIn, mHdrs(i).hdr, Marshal.SizeOf(mHdrs(i).hdr))
                    If result Then
                        ' Only the first header's failure is shown, which avoids up to NUMHDRS + 1
                        ' message boxes.
                        If i = 0 Then
                            zerr = "Unprepare In"
                            MidiErrIn(zerr, result)
                        End If
                    End If
                    ' Memory is freed only after unprepare, once the driver no longer owns it. It
                    ' is freed even when unprepare failed.
                    F = GlobalFree(mHdrs(i).ptr)
                Next i
                ' unpin memory no need to free for vb yes for vc
                zhandle.Free()
                MidiAlloc = False
            End If


            result = MidiInClose(hMidiIn)
            If result Then
                zerr = "Close In"
                MidiErrIn(zerr, result)
            End If

            MidiOpenIn = False
            frmMain.TxtMidi.Text += "MIDI IN Close" & vbCrLf

        End If

        If MidiOpenOut Then
            result = midiOutClose(hMidiOut)
            If result Then
                zerr = "Close Out"
                MidiErrOut(zerr, result)
            End If
            MidiOpenOut = False
            frmMain.cmdTestTone.Enabled = False
            frmMain.cmdGM.Enabled = False
            frmMain.TxtMidi.Text += "MIDI OUT Close" & vbCrLf
        End If

        frmMain.InCombo.Enabled = True
        frmMain.OutCombo.Enabled = True

    End Sub

    Function hexListToString(ByVal sHexList As String) As String

        Dim I As Integer
        Dim Index As Integer
        Dim MyNum As Integer

        I = 1
        hexListToString = ""

        ' Reads space-separated two-digit hex pairs. For example, "F0 7E" gives Chr(&HF0) &
        ' Chr(&H7E). Repeated spaces are skipped, and a return of 0 from InStr ends the loop after
        ' the last pair.
        Do While I < Len(sHexList)
            Index = InStr(I, sHexList, " ")
            MyNum = Val("&H" & Mid$(sHexList, I, 2))
            hexListToString = hexListToString & Chr(MyNum)
            Do While Mid$(sHexList, Index + 1, 1) = " "
                Index = Index + 1
            Loop
            If Index = 0 Then Exit Do
            I = Index + 1
        Loop

    End Function

End Module
