Imports System.Runtime.InteropServices
''' <summary>
''' Renders a RichTextBox into a Bitmap with the rich edit EM_FORMATRANGE message and measures RTF
''' height from the vertical scroll range. Where USER32 cannot be bound, it falls back to managed
''' WinForms calls instead.
''' </summary>
Public Class DrawRichTextBoxToBitmap
    Private Structure CHARRANGE

        Public cpMin As Integer

        Public cpMax As Integer

    End Structure
    ''' <summary>
    ''' Mirrors the native FORMATRANGE field for field, and StructureToPtr copies it in this order.
    ''' rc and rcPage are in twips.
    ''' </summary>
    Private Structure FORMATRANGE
        Public hdc As IntPtr

        Public hdcTarget As IntPtr

        Public rc As RECT

        Public rcPage As RECT

        Public chrg As CHARRANGE

    End Structure
    Private Structure RECT

        Public Left As Integer

        Public Top As Integer

        Public Right As Integer

        Public Bottom As Integer

    End Structure

    Private Const WM_USER As Integer = &H400S

    Private Const EM_FORMATRANGE As Integer = WM_USER + 57

    ''' <summary>
    ''' wp marshals as a 4-byte BOOL; True asks the control to render the text, not only to measure
    ''' it.
    ''' </summary>
    <DllImport("USER32", ExactSpelling:=True, CharSet:=CharSet.Ansi, SetLastError:=True)>
    Private Shared Function SendMessageA(ByVal hWnd As System.IntPtr, ByVal msg As Integer, ByVal wp As Boolean, ByVal lp As IntPtr) As Integer
    End Function

    ''' <summary>
    ''' Probes USER32 with a call on a null window, which fails but returns normally. Only a missing
    ''' DLL or entry point counts as missing; any other exception propagates to the caller.
    ''' </summary>
    Friend Shared Function User32Missing() As Boolean
        Try
            GetScrollRange(IntPtr.Zero, 1, 0, 0)
            Return False
        Catch ex As Exception When TypeOf ex Is DllNotFoundException OrElse TypeOf ex Is EntryPointNotFoundException
            Return True
        End Try
    End Function

    ''' <summary>
    ''' The bitmap takes the requested size, not the control's. RTB is passed ByRef but is never
    ''' reassigned.
    ''' </summary>
    Public Shared Function DrawRTB(ByRef RTB As RichTextBox, ByVal PicWidth As Integer, ByVal PicHeight As Integer) As Bitmap
        Dim bmp As Bitmap = New Bitmap(PicWidth, PicHeight)
        Dim g As Graphics = Graphics.FromImage(bmp)
        ' Pixels the text does not cover keep the box's background colour.
        g.Clear(RTB.BackColor)
        If User32Missing() Then
            ' The box draws itself by the platform's own means.
            g.Dispose()
            RTB.DrawToBitmap(bmp, New Rectangle(0, 0, bmp.Width, bmp.Height))
            Return bmp
        End If

        Dim Fmt As FORMATRANGE
        With Fmt
            .chrg.cpMin = 0
            ' cpMax is the position just after the last character drawn.
            .chrg.cpMax = RTB.TextLength
            ' The same bitmap DC serves as both render and layout target. It stays held until
            ' ReleaseHdc below, and the Graphics must not draw in between.
            .hdc = g.GetHdc
            .hdcTarget = .hdc
            With .rc
                .Left = 0
                .Top = 0

                ' Converts pixels to twips (1440 per inch) at the bitmap's own DPI, with integer
                ' division truncating. Example: 700 px at 96 DPI gives 700*1440\96 = 10500.
                .Right = bmp.Width * 1440 \ CInt(bmp.HorizontalResolution)
                .Bottom = bmp.Height * 1440 \ CInt(bmp.VerticalResolution)
            End With
            .rcPage = .rc
        End With

        ' The structure is copied to unmanaged memory only for the duration of the message, then
        ' freed.
        Dim rng As IntPtr = Marshal.AllocCoTaskMem(Marshal.SizeOf(Fmt))

        Marshal.StructureToPtr(Fmt, rng, False)
        ' The result is the index just after the last character that fit; it is unused, so text
        ' beyond the rectangle is not drawn.
        Dim res = SendMessageA(RTB.Handle, EM_FORMATRANGE, True, rng)
        Marshal.FreeCoTaskMem(rng)
        ' The DC must be released before the Graphics is disposed and the bitmap is returned.
        g.ReleaseHdc(Fmt.hdc)
        g.Dispose()
        Return bmp
    End Function
    ''' <summary>
    ''' Same steps as the overload above, with the bitmap sized to the control's current Width and
    ''' Height.
    ''' </summary>
    Public Shared Function DrawRTB(RTB As RichTextBox) As Bitmap
        Dim bmp As Bitmap = New Bitmap(RTB.Width, RTB.Height)
        Dim g As Graphics = Graphics.FromImage(bmp)
        g.Clear(RTB.BackColor)
        If User32Missing() Then
            ' The box draws itself by the platform's own means.
            g.Dispose()
            RTB.DrawToBitmap(bmp, New Rectangle(0, 0, bmp.Width, bmp.Height))
            Return bmp
        End If

        Dim Fmt As FORMATRANGE
        With Fmt
            .chrg.cpMin = 0
            ' cpMax is the position just after the last character drawn.
            .chrg.cpMax = RTB.TextLength
            .hdc = g.GetHdc
            .hdcTarget = .hdc
            With .rc
                .Left = 0
                .Top = 0

                .Right = bmp.Width * 1440 \ CInt(bmp.HorizontalResolution)
                .Bottom = bmp.Height * 1440 \ CInt(bmp.VerticalResolution)
            End With
            .rcPage = .rc
        End With
        Dim rng As IntPtr = Marshal.AllocCoTaskMem(Marshal.SizeOf(Fmt))

        Marshal.StructureToPtr(Fmt, rng, False)
        Dim res = SendMessageA(RTB.Handle, EM_FORMATRANGE, True, rng)
        Marshal.FreeCoTaskMem(rng)
        g.ReleaseHdc(Fmt.hdc)
        g.Dispose()

        Return bmp
    End Function
    <DllImport("USER32", ExactSpelling:=True, CharSet:=CharSet.Ansi, SetLastError:=True)> Private Shared Function GetScrollRange(ByVal hWnd As IntPtr, ByVal nBar As UInt32, <Out()> ByRef lpMinPos As Integer, <Out()> ByRef lpMaxPos As Integer) As Integer

    End Function
    <DllImport("USER32", ExactSpelling:=True, CharSet:=CharSet.Ansi, SetLastError:=True)> Private Shared Function GetScrollBarInfo(ByVal hWnd As IntPtr, ByVal idObject As Integer, ByRef psbi As SCROLLBARINFO) As Integer

    End Function

    Private SB_VERT As UInt32 = 1
    Private OBJID_VSCROLL As Integer = -5

    ''' <summary>
    ''' Measures RTF height by loading it into a throwaway box 700 px wide with word wrap off. It
    ''' then shrinks the box to 10 px so the content overflows and reads the vertical scroll range.
    ''' It returns 0 when the scroll bar state is not 0.
    ''' </summary>
    Public Shared Function CalculateRichTextHeight(richText As String) As Integer


        Dim height As Integer = 0

        Dim rchTxtMain As New RichTextBox
        rchTxtMain.Rtf = richText
        rchTxtMain.Height = 200
        rchTxtMain.Width = 700
        rchTxtMain.WordWrap = False

        Dim min As Integer = 0
        Dim max As Integer = 0

        Dim sbi As New SCROLLBARINFO
        ' GetScrollBarInfo requires cbSize to hold the structure size before the call.
        sbi.cbSize = Marshal.SizeOf(sbi)


        rchTxtMain.Height = 10
        rchTxtMain.ScrollBars = RichTextBoxScrollBars.Vertical

        ' Where USER32 is missing: the bottom of the last character plus a line.
        If User32Missing() Then Return rchTxtMain.GetPositionFromCharIndex(rchTxtMain.TextLength).Y + rchTxtMain.Font.Height + 10
        ' -5 selects the vertical scroll bar; reading Handle forces the control's window to be
        ' created.
        Dim rc As Integer = GetScrollBarInfo(rchTxtMain.Handle, -5, sbi)

        ' rgstate(0) is the state of the bar as a whole. 0 means no flags such as invisible or
        ' unavailable are set, so the bar is shown and its range reflects the content.
        Dim Stateresult As Integer = sbi.rgstate(0)

        If (Stateresult = 0) Then

            ' nBar 1 selects the vertical bar. Example: a range of 0 to 345 yields a height of
            ' 345.
            GetScrollRange(rchTxtMain.Handle, 1, min, max)
            height = max - min
        End If

        Return height
    End Function

    <StructLayout(LayoutKind.Sequential)>
    Private Structure SCROLLBARINFO
        <MarshalAs(UnmanagedType.I4)> Public cbSize As Integer
        Public rcScrollBar As RECT
        <MarshalAs(UnmanagedType.I4)> Public dxyLineButton As Integer
        <MarshalAs(UnmanagedType.I4)> Public xyThumbTop As Integer
        <MarshalAs(UnmanagedType.I4)> Public xyThumbBottom As Integer
        <MarshalAs(UnmanagedType.I4)> Public reserved As Integer

        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)>
        Public rgstate As Integer()
    End Structure

End Class
