Imports System.ComponentModel
Imports System.Runtime.InteropServices


Namespace ExtendedRichTextBox
''' <summary>
''' RichTextBox that can print a range of text
''' </summary>
Public Class RichTextBoxPrintCtrl
  Inherits RichTextBox

#Region " Interop-Defs "
  <StructLayoutAttribute(LayoutKind.Sequential)> _
  Private Structure CHARRANGE
    Public cpMin As Integer         '       //First character of range (0 for start of doc)
    Public cpMax As Integer         '        //Last character of range (-1 for end of doc)
  End Structure
  <StructLayoutAttribute(LayoutKind.Sequential)> _
  Private Structure RECT
    Public Left As Integer
    Public Top As Integer
    Public Right As Integer
    Public Bottom As Integer
  End Structure
  <StructLayoutAttribute(LayoutKind.Sequential)> _
  Private Structure FORMATRANGE
    Public hdc As IntPtr
    Public hdcTarget As IntPtr
    Public rc As RECT
    Public rcPage As RECT
    Public chrg As CHARRANGE
  End Structure

  ''' <summary>
  ''' MarginBounds are in hundredths of an inch and EM_FORMATRANGE expects twips (1440 per inch), so
  ''' 100 becomes 1440.
  ''' </summary>
  Private Const AnInch As Double = 14.4
  Private Const WM_USER As Integer = &H400
  Private Const EM_FORMATRANGE As Integer = WM_USER + 57

  Private Declare Auto Function LoadLibrary Lib "kernel32.dll" (ByVal dllName As String) As IntPtr
  Private Declare Function SendMessage Lib "USER32" Alias "SendMessageA" _
         (ByVal hWnd As IntPtr, ByVal msg As Integer, _
          ByVal wp As IntPtr, ByVal lp As IntPtr) As IntPtr
#End Region

  ''' <summary>Override the CreateParams property to load RICHEDIT50W</summary>
  Protected Overrides ReadOnly Property CreateParams() As CreateParams
    Get
      Dim res As CreateParams = MyBase.CreateParams
      ' Loading msftedit.dll registers RICHEDIT50W on Windows; elsewhere, or if it fails, the base rich edit class is used.
      If Environment.OSVersion.Platform = PlatformID.Win32NT AndAlso LoadLibrary("msftedit.dll") <> IntPtr.Zero Then
        res.ClassName = "RICHEDIT50W"
      End If
      Return res
    End Get
  End Property

  ''' <summary>
  ''' Print RTB content
  ''' </summary>
  ''' <param name="charFrom">First char position to print or 0 for start of doc</param>
  ''' <param name="charTo">Last char position to be printed or -1 for end of doc</param>
  ''' <param name="e">PrintPageEventArgs from Page.PrintPage event</param>
  ''' <returns>First char position to be printed on next page or -1 when printing is done</returns>
  Public Function Print(ByVal charFrom As Integer, ByVal charTo As Integer, ByVal e As Printing.PrintPageEventArgs) As Integer
    If DrawRichTextBoxToBitmap.User32Missing() Then
      ' Where USER32 is missing the text goes on the page as plain text, as much as fits.
      Dim Rest As String = Text.Substring(charFrom, Math.Max(0, Math.Min(If(charTo < 0, TextLength, charTo), TextLength) - charFrom))
      Dim Fitted, Lines As Integer
      e.Graphics.MeasureString(Rest, Font, e.MarginBounds.Size, StringFormat.GenericTypographic, Fitted, Lines)
      e.Graphics.DrawString(Rest.Substring(0, Fitted), Font, Brushes.Black, e.MarginBounds, StringFormat.GenericTypographic)
      Return charFrom + Fitted
    End If
    'Calculate the area to render and print
    Dim rectToPrint As RECT
    rectToPrint.Top = CInt(e.MarginBounds.Top * AnInch)
    rectToPrint.Bottom = CInt(e.MarginBounds.Bottom * AnInch)
    rectToPrint.Left = CInt(e.MarginBounds.Left * AnInch)
    rectToPrint.Right = CInt(e.MarginBounds.Right * AnInch)

    'Calculate the size of the page
    Dim rectPage As RECT
    rectPage.Top = CInt(e.PageBounds.Top * AnInch)
    rectPage.Bottom = CInt(e.PageBounds.Bottom * AnInch)
    rectPage.Left = CInt(e.PageBounds.Left * AnInch)
    rectPage.Right = CInt(e.PageBounds.Right * AnInch)

    Dim hdc As IntPtr = e.Graphics.GetHdc

    Dim fr As New FORMATRANGE
    fr.chrg = New CHARRANGE With { _
        .cpMin = charFrom, _
        .cpMax = charTo}
    fr.hdc = hdc
    ' Using the printer DC for both rendering and measuring keeps the layout matched to the
    ' printed page.
    fr.hdcTarget = hdc
    fr.rc = rectToPrint
    fr.rcPage = rectPage

    Dim res As IntPtr = IntPtr.Zero
    Dim lres As IntPtr = IntPtr.Zero
    ' A nonzero wParam tells EM_FORMATRANGE to render, not only measure.
    lres = New IntPtr(1)
    Dim lParam As IntPtr = IntPtr.Zero
    ' The struct is copied to unmanaged memory because SendMessage takes a pointer. It is freed
    ' only after the synchronous call returns.
    lParam = Marshal.AllocCoTaskMem(Marshal.SizeOf(fr))
    Marshal.StructureToPtr(fr, lParam, False)
    res = SendMessage(Me.Handle, EM_FORMATRANGE, lres, lParam)
    Marshal.FreeCoTaskMem(lParam)

    ' GetHdc must be released before e.Graphics is used again.
    e.Graphics.ReleaseHdc(hdc)

    Return res.ToInt32
  End Function

End Class
End Namespace
