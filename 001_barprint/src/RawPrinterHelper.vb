Imports System.Runtime.InteropServices

''' <summary>
''' Sends printer text (here the ELTRON label language) to a printer as it is, as one RAW job of the
''' Windows spooler, so that no driver renders it.
''' </summary>
Public Class RawPrinterHelper

    <StructLayout(LayoutKind.Sequential, CharSet:=CharSet.Ansi)>
    Private Class DOCINFOA
        Public pDocName As String
        Public pOutputFile As String
        Public pDataType As String
    End Class

    Private Declare Ansi Function OpenPrinter Lib "winspool.drv" Alias "OpenPrinterA" (ByVal szPrinter As String, ByRef hPrinter As IntPtr, ByVal pd As IntPtr) As Boolean
    Private Declare Function ClosePrinter Lib "winspool.drv" (ByVal hPrinter As IntPtr) As Boolean
    Private Declare Ansi Function StartDocPrinter Lib "winspool.drv" Alias "StartDocPrinterA" (ByVal hPrinter As IntPtr, ByVal level As Integer, <[In]()> ByVal di As DOCINFOA) As Integer
    Private Declare Function EndDocPrinter Lib "winspool.drv" (ByVal hPrinter As IntPtr) As Boolean
    Private Declare Function StartPagePrinter Lib "winspool.drv" (ByVal hPrinter As IntPtr) As Boolean
    Private Declare Function EndPagePrinter Lib "winspool.drv" (ByVal hPrinter As IntPtr) As Boolean
    Private Declare Function WritePrinter Lib "winspool.drv" (ByVal hPrinter As IntPtr, ByVal pBytes As Byte(), ByVal dwCount As Integer, ByRef dwWritten As Integer) As Boolean

    ''' <summary>
    ''' Returns True when the printer took every byte of the text, in the system's default encoding.
    ''' </summary>
    Public Shared Function SendStringToPrinter(ByVal szPrinterName As String, ByVal szString As String) As Boolean
        Dim bytes As Byte() = System.Text.Encoding.Default.GetBytes(szString)
        Dim hPrinter As IntPtr
        Dim written As Integer
        Dim success As Boolean
        If OpenPrinter(szPrinterName, hPrinter, IntPtr.Zero) Then
            If StartDocPrinter(hPrinter, 1, New DOCINFOA With {.pDocName = "Label", .pDataType = "RAW"}) <> 0 Then
                If StartPagePrinter(hPrinter) Then
                    success = WritePrinter(hPrinter, bytes, bytes.Length, written) AndAlso written = bytes.Length
                    EndPagePrinter(hPrinter)
                End If
                EndDocPrinter(hPrinter)
            End If
            ClosePrinter(hPrinter)
        End If
        Return success
    End Function
End Class
