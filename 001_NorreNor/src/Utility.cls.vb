' Shared helpers for a Windows Forms application: culture-dependent format strings and date
' helpers, a length-prefixed gzip scheme, redraw suspension for controls, DataGridView sorting and
' scrolling, an Arabic sound key, and reading of embedded text resources. Compress and Decompress
' use one layout, a four-byte Int32 length followed by gzip bytes. Both call ReadHeader on the
' bytes after that prefix to decide whether data is already gzip. TogglePainting is meant to be
' called with False and later with True, as SelectForDisplay does around its scrolling. The only
' mutable shared state is the system date format property.
Imports System.IO
Imports System.Net
Imports System.Security.AccessControl


''' <summary>
''' All members are Shared, so callers use the class name without creating an instance.
''' </summary>
Public Class UtilCls
    ''' <summary>
    ''' Windows message that turns a window's redraw flag on (wParam 1) or off (wParam 0);
    ''' TogglePainting sends it.
    ''' </summary>
    Public Const WM_SETREDRAW = &HB
    ''' <summary>
    ''' Win32 SendMessage from user32; the callers here ignore its Boolean result.
    ''' </summary>
    Public Declare Function SendMessage Lib "user32" Alias "SendMessage" (ByVal hWnd As IntPtr, ByVal msg As Integer, ByVal wParam As Integer, ByVal lParam As Integer) As Boolean
    ''' <summary>
    ''' Default date pattern read and written through strSystemDateFormat; a Set changes it for
    ''' every caller in the process.
    ''' </summary>
    Private Shared _strSystemDateFormat As String = "yyyy/MM/dd"
    Public Shared Function blnCheckDateInterval(ByVal idtpDateFrom As Date, ByVal idtpDateTo As Date) As Boolean
        ' DateDiff(Day, a, b) gives b minus a, so this is from minus to in whole days. From the
        ' 1st to the 5th gives -4 and True, equal days give 0 and True, and from the 6th to the
        ' 5th gives 1 and False.
        If DateAndTime.DateDiff(DateInterval.Day, idtpDateTo, idtpDateFrom) <= 0 Then
            Return True
        Else
            Return False
        End If
    End Function
    Public Shared Property strSystemDateFormat() As String
        Get
            Return _strSystemDateFormat
        End Get
        Set(ByVal Value As String)
            _strSystemDateFormat = Value
        End Set
    End Property
    Public Shared Function enmGetFormPrivilege(ByVal istrFormName As String) As Common.Globals.PrivilegeNumberEnm
        Return Nothing
    End Function
#Region " Compression & Decompression of data "

    ''' <summary>
    ''' Reads the first four bytes as an Int32 prefix, so fewer than four input bytes throw. If the
    ''' bytes after the prefix already start a gzip header, the input is returned as is and is not
    ''' wrapped a second time. Otherwise the whole input, prefix bytes included, is gzipped, and the
    ''' result is the input's length in four bytes followed by the gzip data.
    ''' </summary>
    Public Shared Function Compress(ByVal buffer__1() As Byte) As Byte()
        Dim result As Byte()
        Dim tmp2() As Byte = buffer__1
        Dim ms As New IO.MemoryStream()
        Dim OriginalLength As Integer = BitConverter.ToInt32(buffer__1, 0)
        ms.Write(buffer__1, 4, buffer__1.Length - 4)
        ' Rewinds so ReadHeader inspects from the first byte after the prefix.
        ms.Position = 0
        Dim largs As IO.MemoryStream
        Dim compressed As Byte()
        If ReadHeader(ms) = False Then
            Dim ms2 As New IO.MemoryStream()
            ' leaveOpen True keeps ms2 usable after Close, and Close is needed first because it
            ' flushes the final deflate block and trailer into ms2.
            Dim zipStream As New IO.Compression.GZipStream(ms2, IO.Compression.CompressionMode.Compress, True)
            zipStream.Write(buffer__1, 0, buffer__1.Length)
            zipStream.Close()
            ms2.Position = 0
            largs = New IO.MemoryStream()
            ' compressed is sized from ms2.Length, the full gzip output, and filled from the
            ' rewound stream.
            compressed = New Byte(ms2.Length - 1) {}
            ms2.Read(compressed, 0, compressed.Length)
            ' New Byte(n + 3) has n + 4 elements: four for the prefix, then the gzip data from
            ' index 4. For example, 50 compressed bytes give a 54-byte result.
            Dim gZipBuffer As Byte() = New [Byte](compressed.Length + 3) {}
            System.Buffer.BlockCopy(compressed, 0, gZipBuffer, 4, compressed.Length)
            ' The prefix is the input length in BitConverter's machine byte order, and Decompress
            ' reads it back the same way to size its output buffer.
            System.Buffer.BlockCopy(BitConverter.GetBytes(buffer__1.Length), 0, gZipBuffer, 0, 4)
            result = gZipBuffer
        Else
            result = tmp2
        End If
        ms.Flush()
        ms.Close()
        Return result
    End Function

#Region "/*----Function used to get Internet Address Of Machine *-----*/"
    ''' <summary>
    ''' Fetches a page from a public IP-echo service and returns the text between the "Address: "
    ''' marker and the closing body tag.
    ''' </summary>
    Private Shared Function GetMuPublicIPAddress() As String
        Dim ipAddress As String = ""

        'Create a webrequest to a page that will tell you your ip
        Using response As WebResponse = WebRequest.Create("http://checkip.dyndns.org/").GetResponse()
            ' Return the page that will tell you your ip as a string
            Using stream As System.IO.StreamReader = New System.IO.StreamReader(response.GetResponseStream())
                ipAddress = stream.ReadToEnd()
            End Using
        End Using

        'Search for the ip in the html
        Dim first As Integer = ipAddress.IndexOf("Address: ") + 9
        Dim last As Integer = ipAddress.LastIndexOf("</body>")
        ipAddress = ipAddress.Substring(first, last - first)

        Return ipAddress
    End Function
#End Region

    ''' <summary>
    ''' Reverses Compress. It reads the Int32 prefix as the decompressed size, and when that size is
    ''' positive and the remaining bytes start with a valid gzip header, it inflates them into a
    ''' buffer of exactly that size.
    ''' </summary>
    Public Shared Function Decompress(ByVal gzBuffer As Byte()) As Byte()

        Dim ms As New IO.MemoryStream()
        Dim ReturnByteArray As Byte() = gzBuffer
        Dim msgLength As Integer = BitConverter.ToInt32(gzBuffer, 0)
        If msgLength > 0 Then
            ms.Write(gzBuffer, 4, gzBuffer.Length - 4)
            Dim buffer__3 As Byte() = New Byte(msgLength - 1) {}
            ms.Position = 0
            ' ReadHeader advances the stream, so the position is reset to 0 and GZipStream then
            ' parses the header itself.
            If ReadHeader(ms) Then
                ms.Position = 0
                Dim zip As New System.IO.Compression.GZipStream(ms, IO.Compression.CompressionMode.Decompress)
                Dim intTotal As Integer = 0
                ' One Read may return fewer bytes than asked, so the loop keeps reading at offset
                ' intTotal until Read returns 0. Once the buffer is full the requested count is 0,
                ' which ends the loop. A prefix of 10 with reads of 6 and then 4 fills bytes 0–5
                ' and then 6–9.
                Dim intRead As Integer = zip.Read(buffer__3, 0, buffer__3.Length)
                While intRead > 0
                    intTotal += intRead
                    intRead = zip.Read(buffer__3, intTotal, buffer__3.Length - intTotal)
                End While
                Return buffer__3
            End If
        End If
        ' Comes back as the same array when the prefix is zero or negative or the header check
        ' fails, as for data Compress returned unchanged.
        Return ReturnByteArray
    End Function

    ''' <summary>
    ''' Checks that the two lengths match, then compares only the first len1 bytes, so the arrays
    ''' may be longer than the lengths given. Lengths of zero return True without reading either
    ''' array.
    ''' </summary>
    Public Shared Function CompareData(ByVal buf1 As Byte(), ByVal len1 As Integer, ByVal buf2 As Byte(), ByVal len2 As Integer) As Boolean
        If len1 <> len2 Then
            Return False
        End If
        For i As Integer = 0 To len1 - 1
            If buf1(i) <> buf2(i) Then
                Return False
            End If
        Next i
        Return True
    End Function

    ''' <summary>
    ''' Checks a gzip member header from the stream's current position and leaves the position after
    ''' the bytes it consumed. A mismatch or most early ends return False, but the stream ending at
    ''' the flag byte or within the six bytes after it throws EndOfStreamException. For example, 1F
    ''' 8B 08 00 followed by six bytes returns True with no optional fields read.
    ''' </summary>
    Private Shared Function ReadHeader(ByVal baseInputStream As IO.MemoryStream) As Boolean
        Dim nextByte As Integer

        ' The first three bytes must be 31 and 139, the gzip magic pair, and then 8, the deflate
        ' method.
        nextByte = baseInputStream.ReadByte()
        If nextByte < 0 Then
            Return False
        End If
        If nextByte <> (31) Then
            Return False
        End If

        nextByte = baseInputStream.ReadByte()
        If nextByte < 0 Then
            Return False
        End If
        If nextByte <> (139) Then
            Return False
        End If

        nextByte = baseInputStream.ReadByte()
        If nextByte < 0 Then
            Return False
        End If
        If nextByte <> (8) Then
            Return False
        End If

        Dim flg As Integer
        flg = baseInputStream.ReadByte()
        If flg < 0 Then
            Throw New EndOfStreamException("EOS reading GZIP header")
        End If


        ' Bits above 0x10 in the flag byte are reserved, so any of them set means the data is not
        ' treated as gzip.
        If (flg And &HE0) <> 0 Then
            Return False
        End If

        ' Skips the six fixed bytes after the flags: a four-byte modification time, the
        ' extra-flags byte and the operating-system byte.
        For i As Integer = 1 To 6
            If baseInputStream.ReadByte() < 0 Then
                Throw New EndOfStreamException("EOS reading GZIP header")
            End If
        Next i

        ' For flag bit 4 the code skips four bytes, reads two more as a big-endian count, and
        ' skips that many; 0x01 then 0x02 skips 258 bytes. Any early end returns False.
        If (flg And 4) <> 0 Then
            For i As Integer = 1 To 2
                If baseInputStream.ReadByte() < 0 Then
                    Return False
                End If
            Next i
            If baseInputStream.ReadByte() < 0 OrElse baseInputStream.ReadByte() < 0 Then
                Return False
            End If

            Dim tmpByte As Integer = baseInputStream.ReadByte()
            Dim tmpByte2 As Integer = baseInputStream.ReadByte()
            If tmpByte < 0 OrElse tmpByte2 < 0 Then
                Return False
            End If

            For I2 As Integer = 0 To ((tmpByte << 8) Or tmpByte2) - 1
                If baseInputStream.ReadByte() < 0 Then
                    Return False
                End If
            Next I2

        End If

        ' Flag bits 8 and 0x10 each consume one byte here.
        If (flg And 8) <> 0 Then
            If baseInputStream.ReadByte() < 0 Then
                Return False
            End If
        End If

        If (flg And &H10) <> 0 Then
            If baseInputStream.ReadByte() < 0 Then
                Return False
            End If
        End If

        ' For flag bit 2, the next two bytes read big-endian must equal 0xFFFF, or the header is
        ' rejected.
        If (flg And 2) <> 0 Then
            Dim tmpByte As Integer
            Dim tmpByte2 As Integer
            tmpByte = baseInputStream.ReadByte()
            If tmpByte < 0 Then
                Return False
            End If
            tmpByte2 = baseInputStream.ReadByte()
            If tmpByte2 < 0 Then
                Return False
            End If

            tmpByte = (tmpByte << 8) Or tmpByte2
            If tmpByte <> &HFFFF Then
                Return False
            End If
        End If

        Return True
    End Function

#End Region
    ''' <summary>
    ''' The path ends with a backslash so callers can append a file name directly.
    ''' </summary>
    Public Shared Function GetDocumentPath() As String
        Return Application.StartupPath & "\Documents\"
    End Function
    Public Shared Sub InitDocumentPath()
        ' CreateDirectory does nothing when the folder already exists and also creates missing
        ' parents, so calling this on every start is harmless.
        IO.Directory.CreateDirectory(Application.StartupPath & "\Documents")
    End Sub
    Public Shared Function blnNotificationInValidPeriod(ByVal idtmNotificationHearingDate As DateTime) As Boolean
        Return True
    End Function
    Public Shared Sub FillGroupObject(ByVal iintCourtType As Long?, ByVal iintGroupCode As Long?)
    End Sub
    ''' <summary>
    ''' Suspends drawing (iblnPaint False) or resumes it (True) with WM_SETREDRAW. Suspension is
    ''' skipped when the control is hidden or its handle is not yet created, since reading Handle
    ''' would create it. Resuming always sends the message and then calls Invalidate(True), because
    ''' changes made while redraw was off were never drawn on the control or its children.
    ''' </summary>
    Public Shared Sub TogglePainting(ByVal iobjControl As System.Windows.Forms.Control, ByVal iblnPaint As Boolean)
        If Not iblnPaint AndAlso iobjControl.IsHandleCreated AndAlso iobjControl.Visible Then
            SendMessage(iobjControl.Handle, WM_SETREDRAW, 0, 0)
        End If
        If iblnPaint Then
            SendMessage(iobjControl.Handle, WM_SETREDRAW, 1, 0)
            iobjControl.Invalidate(True)
        End If
    End Sub
    Public Shared Function pntCalculateProgressImageLocation(ByVal ictrBaseControl As System.Windows.Forms.Control, ByVal ictrAttachedControl As System.Windows.Forms.Control) As Point
        ' X is the truncation of (W/2 + X + X)/2, which is X plus a quarter of the base width: X
        ' 100 and width 200 give 150. Y centres the attached control vertically on the base: Y 50,
        ' height 100 and attached height 20 give 50 + 50 - 10 = 90.
        Return New Point(System.Math.Truncate((((ictrBaseControl.Width / 2) + ictrBaseControl.Location.X) + ictrBaseControl.Location.X) / 2), System.Math.Truncate(ictrBaseControl.Location.Y + ((ictrBaseControl.Height / 2) - (ictrAttachedControl.Height / 2))))
    End Function
    Public Shared Function GenerateHelpUrl(ByVal strHelpFile As String) As String
        Return ""
    End Function
    ''' <summary>
    ''' Calls ReleaseComObject until the returned reference count reaches 0, so every reference held
    ''' by the wrapper is dropped, not only one. Any exception, such as for a non-COM object, is
    ''' swallowed. Setting objWord to Nothing clears only this ByVal parameter, not the caller's
    ''' variable.
    ''' </summary>
    Public Shared Sub releaseWordobject(ByVal objWord As Object)
        If Not objWord Is Nothing Then
            Try
                Dim i As Integer
                i = System.Runtime.InteropServices.Marshal.ReleaseComObject(objWord)
                While i > 0
                    i = System.Runtime.InteropServices.Marshal.ReleaseComObject(objWord)
                End While
            Catch
            Finally
                objWord = Nothing
            End Try
        End If
    End Sub
    Public Shared Function strGetTimeFormat() As String
        ' Both branches assign "HH:mm tt", so every culture gets the same result and this initial
        ' value is never returned.
        Dim strFormat As String = "tt mm:hh"
        If Globalization.CultureInfo.CurrentCulture.TwoLetterISOLanguageName = "en" Then
            strFormat = "HH:mm tt"
        Else
            strFormat = "HH:mm tt"
        End If
        Return strFormat
    End Function
    Public Shared Function strGetTimeDurationFormat() As String
        ' Every path returns "mm:HH", minutes before hours, whatever the culture.
        Dim strFormat As String = "mm:HH"
        If Globalization.CultureInfo.CurrentCulture.TwoLetterISOLanguageName = "en" Then
            strFormat = "mm:HH"
        Else
            strFormat = "mm:HH"
        End If
        Return strFormat
    End Function

    Public Shared Function strGetDateAndTimeFormat() As String
        Dim strFormat As String
        ' English cultures get day-first dates with a 12-hour clock and the full AM/PM designator;
        ' other cultures get year-first dates with "t", the one-character designator.
        If Globalization.CultureInfo.CurrentCulture.TwoLetterISOLanguageName = "en" Then
            strFormat = "dd/MM/yyyy hh:mm tt"
        Else
            strFormat = "yyyy/MM/dd hh:mm t"
        End If
        Return strFormat
    End Function
    Public Shared Function strGetDecimalFormat() As String
        ' Always three decimals: 2.5 formats as "2.500" and 1.23456 as "1.235".
        Return "0.000"
    End Function
    Public Shared Function strGetDateFormat() As String
        Dim strFormat As String
        ' English gets day-first and other cultures year-first; strGetReversedDateFormat returns
        ' the opposite pairing.
        If Globalization.CultureInfo.CurrentCulture.TwoLetterISOLanguageName = "en" Then
            strFormat = "dd/MM/yyyy"
        Else
            strFormat = "yyyy/MM/dd"
        End If
        Return strFormat
    End Function
    Public Shared Function strGetReversedDateFormat() As String
        Dim strFormat As String
        If Globalization.CultureInfo.CurrentCulture.TwoLetterISOLanguageName = "en" Then
            ' Swaps the patterns of strGetDateFormat for the same culture.
            strFormat = "yyyy/MM/dd"
        Else
            strFormat = "dd/MM/yyyy"
        End If
        Return strFormat
    End Function
    Public Shared Function dtmGetCurrentDateTime() As DateTime
        ' Returns today's date at midnight, since the Date property drops the time of day.
        Return System.DateTime.Now.Date
    End Function

    ''' <summary>
    ''' This function builds a datetime from the given day, month, year, hour, minutes and seconds
    ''' </summary>
    ''' <returns>the built datetime</returns>
    ''' <remarks>
    ''' date created     : 14/7/2008
    ''' date last updated: 21/7/2008
    ''' </remarks>
    Public Shared Function dtmCurrentClientFormatDateTime(ByVal iintday As Integer, ByVal iintmonth As Integer, ByVal iintyear As Integer, ByVal iinthour As Integer, ByVal iintminutes As Integer, ByVal iintseconds As Integer) As DateTime
        ' Arguments arrive as day, month, year, and DateTime takes year, month, day, so the order
        ' is rearranged here. An impossible value such as month 13 throws
        ' ArgumentOutOfRangeException.
        Return New System.DateTime(iintyear, iintmonth, iintday, iinthour, iintminutes, iintseconds)
    End Function
    ''' <summary>
    ''' Builds a 100-character sound key. The first character is kept as written, each later letter
    ''' adds its group code as decimal text, codes of 0 and repeats of the previous code are
    ''' skipped, and the key is padded with '0'. For example, "باب" keeps ب, skips ا and adds 5 for
    ''' ب, giving ب5 followed by 98 zeros. An empty word returns an empty string.
    ''' </summary>
    Public Shared Function strGenrateArabicSoundKey(ByVal word As String) As String
        Dim nLen As Integer
        Dim TheName As New System.Text.StringBuilder
        Dim i As Integer
        Dim strwordArray As Char()
        Dim nSoundKeyLength As Integer = 100
        Dim Result As String
        Result = ""
        nLen = word.Length
        ' The length is checked before Trim, so an all-space word passes and ends up as 100 zeros.
        If nLen > 0 Then
            word = word.ToUpper
            word = word.Trim()
            ' Strips the leading two-letter prefix ال, and the Replace drops it after each space,
            ' so words with and without it produce the same key.
            If word.StartsWith("ال") Then
                word = word.Substring(2)
            End If
            word = word.Replace(" ال", " ")
            nLen = word.Length
            strwordArray = word.ToCharArray()
            TheName.Length = 0
            Dim nPreviousCode As Integer = 0
            Dim nLetter As Integer = 0
            If strwordArray IsNot Nothing AndAlso strwordArray.Length > 0 Then
                TheName.Append(strwordArray(0))
            End If
            For i = 1 To nLen - 1
                ' A character not listed leaves nLetter at its previous value, so a space or Latin
                ' letter repeats the last code and is never appended.
                Select Case strwordArray(i)
                    Case "آ"c, "أ"c, "إ"c, "ا"c
                        nLetter = 0
                    Case "ح"c
                        nLetter = 1
                    Case "ش"c
                        nLetter = 2
                    Case "و"c, "ؤ"c
                        nLetter = 3
                    Case "ف"c
                        nLetter = 4
                    Case "ب"c
                        nLetter = 5
                    Case "خ"c
                        nLetter = 6
                    Case "ج"c
                        nLetter = 7
                    Case "ز"c
                        nLetter = 8
                    Case "س"c
                        nLetter = 9
                    Case "ق"c
                        nLetter = 10
                    Case "ك"c
                        nLetter = 11
                    Case "ت"c
                        nLetter = 12
                    Case "ث"c
                        nLetter = 13
                    Case "ض"c
                        nLetter = 14
                    Case "ط"c
                        nLetter = 15
                    Case "ه"c, "ة"c
                        nLetter = 16
                    Case "ل"c
                        nLetter = 17
                    Case "م"c
                        nLetter = 18
                    Case "ن"c
                        nLetter = 19
                    Case "ر"c
                        nLetter = 20
                    Case "ي"c, "ى"c
                        nLetter = 21
                    Case "ص"c
                        nLetter = 22
                    Case "ظ"c
                        nLetter = 23
                    Case "د"c
                        nLetter = 24
                    Case "ذ"c
                        nLetter = 25
                    Case "ع"c
                        nLetter = 26
                    Case "غ"c
                        nLetter = 27
                End Select
                ' When the previous code is 0 the current code is written even if it matches an
                ' earlier one: ب ب gives 5 once, while ب ا ب gives 5 twice because the alef sets
                ' the previous code to 0.
                If nLetter <> nPreviousCode AndAlso nLetter <> 0 Then
                    ' Append(Integer) writes decimal digits, so codes 10 to 27 add two characters
                    ' each.
                    TheName.Append(nLetter)
                End If
                nPreviousCode = nLetter
                If TheName.Length = nSoundKeyLength Then
                    Exit For
                End If
            Next i
            nLen = TheName.Length
            If nLen < nSoundKeyLength Then
                ' Pads with '0' up to 100 characters so all keys of at most that length come out
                ' the same size.
                TheName.Append("0"c, nSoundKeyLength - nLen)
            End If
            Result = TheName.ToString()
        End If
        Return Result
    End Function
End Class
''' <summary>
''' Members for DataGridView sort state and scrolling, plus folder locking and resource reading.
''' objGetInvertColumnOrder picks a direction that SortGrid can apply, and every member except
''' LockFolder is Shared.
''' </summary>
Public Class GridUtilCls
    ''' <summary>
    ''' This function will sort the dataframe on the given column and given direction.
    ''' </summary>
    ''' <param name="idgvGrid">Datagridview that display data</param>
    ''' <param name="iobjSortColumn">Column object to sort the data on.</param>
    ''' <param name="ienmDirection">Direction of sort to set</param>
    ''' <remarks></remarks>
    Public Shared Sub SortGrid(ByVal idgvGrid As System.Windows.Forms.DataGridView, ByVal iobjSortColumn As System.Windows.Forms.DataGridViewColumn, ByVal ienmDirection As System.ComponentModel.ListSortDirection)
        ' A missing column or one whose SortMode is NotSortable leaves the grid unchanged.
        If iobjSortColumn Is Nothing OrElse iobjSortColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable Then
            'means that he didn'nt selectany column to sort on
            Exit Sub
        Else
            ' The column is looked up by name in this grid, so a column of that name must exist
            ' there.
            idgvGrid.Sort(idgvGrid.Columns(iobjSortColumn.Name), ienmDirection)
            ' The glyph follows the grid's resulting SortOrder, not the requested direction.
            If idgvGrid.SortOrder = System.Windows.Forms.SortOrder.Ascending Then
                idgvGrid.Columns(iobjSortColumn.Name).HeaderCell.SortGlyphDirection = System.Windows.Forms.SortOrder.Ascending
            Else
                idgvGrid.Columns(iobjSortColumn.Name).HeaderCell.SortGlyphDirection = System.Windows.Forms.SortOrder.Descending
            End If
        End If
    End Sub


    ''' <summary>
    ''' This function will return the sorted column of the given datagridview and set the oenmListDirection to its current sort direction
    ''' </summary>
    ''' <param name="idgvGrid">Datagridview that display data</param>
    ''' <returns>current sorted column of the given datagridview</returns>
    ''' <remarks></remarks>
    Public Shared Function objGetSortedColumn(ByVal idgvGrid As System.Windows.Forms.DataGridView, ByRef oenmListDirection As System.ComponentModel.ListSortDirection) As System.Windows.Forms.DataGridViewColumn
        ' When the grid is unsorted the result is Nothing, and oenmListDirection keeps whatever
        ' value the caller passed in.
        Dim objCurrentSortColumn As System.Windows.Forms.DataGridViewColumn = Nothing
        If idgvGrid.SortedColumn IsNot Nothing Then
            objCurrentSortColumn = idgvGrid.SortedColumn
            If idgvGrid.SortOrder = System.Windows.Forms.SortOrder.Descending Then
                oenmListDirection = System.ComponentModel.ListSortDirection.Descending
            Else
                oenmListDirection = System.ComponentModel.ListSortDirection.Ascending
            End If
        End If
        Return objCurrentSortColumn

    End Function

    ''' <summary>
    '''  This function will return the Inverted Listdirection of the given datagridview
    ''' </summary>
    ''' <param name="enmSortOrder">Current Sortorder</param>
    ''' <returns>Inverted sortorder</returns>
    ''' <remarks>
    ''' Date created: 09/09/2008
    ''' Date last updated: 09/09/2008
    ''' </remarks>
    Private Shared Function enmGetInvertedListDirection(ByVal enmSortOrder As System.Windows.Forms.SortOrder) As System.ComponentModel.ListSortDirection
        ' Ascending inverts to Descending, while Descending and None both map to Ascending. IIf
        ' returns Object, hence the CType back to the enum.
        Return CType(IIf(enmSortOrder = System.Windows.Forms.SortOrder.Ascending, System.ComponentModel.ListSortDirection.Descending, System.ComponentModel.ListSortDirection.Ascending), System.ComponentModel.ListSortDirection)
    End Function


    ''' <summary>
    ''' This function will return the reverse listing direction between ASC and DESC
    ''' </summary>
    ''' <param name="idgvGrid">datagridview</param>
    ''' <param name="iintColumnIndex">column index</param>
    ''' <returns>Actual list orientation </returns>
    ''' <remarks>
    ''' Date last updated: 09/09/2008
    ''' </remarks>
    Public Shared Function objGetInvertColumnOrder(ByVal idgvGrid As System.Windows.Forms.DataGridView, ByVal iintColumnIndex As Integer) As System.ComponentModel.ListSortDirection
        ' The already-sorted column gets the opposite of its current direction, any other column
        ' gets Ascending, and an unsorted grid gives Descending. For example, a grid sorted
        ' ascending on Name and queried with Name's index returns Descending.
        Dim objCurrentSortColumn As System.Windows.Forms.DataGridViewColumn = Nothing
        If idgvGrid.SortedColumn IsNot Nothing Then
            objCurrentSortColumn = idgvGrid.SortedColumn
            If idgvGrid.Columns(iintColumnIndex).Name = objCurrentSortColumn.Name Then
                'inverse the current direction of the column
                Return enmGetInvertedListDirection(idgvGrid.SortOrder)
            Else
                Return System.ComponentModel.ListSortDirection.Ascending
            End If
        Else
            Return System.ComponentModel.ListSortDirection.Descending
        End If
    End Function

    ''' <summary>
    ''' This procedure will select the specified row in the given datagridview and display it as the first record visible
    ''' </summary>
    ''' <param name="idgvgrid">datagridview</param>
    ''' <param name="iintIndex">rowindex</param>
    ''' <param name="iblnSelect">flag whether to select the row as well</param>
    ''' <remarks>
    ''' Date created: 14/07/2008
    ''' Date last updated: 16/07/2008
    ''' </remarks>
    Public Shared Sub SelectForDisplay(ByVal idgvgrid As System.Windows.Forms.DataGridView, ByVal iintIndex As Integer, Optional ByVal iblnSelect As Boolean = True)
        ' Scrolls so row iintIndex is the first displayed row, optionally makes its first visible
        ' cell current, and keeps the horizontal scroll where it was. It needs at least one
        ' visible column and a valid row index. Painting is suspended throughout so the
        ' intermediate scrolling is not drawn.
        Dim iintColumnIndex As Integer
        Dim iintScrollX As Integer
        UtilCls.TogglePainting(idgvgrid, False)

        iintColumnIndex = idgvgrid.Columns.GetFirstColumn(System.Windows.Forms.DataGridViewElementStates.Visible).Index

        ' Reads the current horizontal position from the grid's child HScrollBar; when none is
        ' enabled the offset stays 0 and the grid ends up scrolled fully left.
        For Each ctls As System.Windows.Forms.Control In idgvgrid.Controls
            If TypeOf ctls Is System.Windows.Forms.HScrollBar AndAlso CType(ctls, System.Windows.Forms.HScrollBar).Enabled Then
                iintScrollX = CType(ctls, System.Windows.Forms.HScrollBar).Value
            End If
        Next
        ' Setting FirstDisplayedCell to the first visible column can move the grid horizontally,
        ' which the later HorizontalScrollingOffset assignment undoes.
        idgvgrid.FirstDisplayedCell = idgvgrid(iintColumnIndex, iintIndex)
        If iblnSelect Then
            idgvgrid.CurrentCell = idgvgrid(iintColumnIndex, iintIndex)
            idgvgrid.Refresh()
        End If
        idgvgrid.HorizontalScrollingOffset = iintScrollX
        UtilCls.TogglePainting(idgvgrid, True)
    End Sub

    ''' <summary>
    ''' Adds or removes a Deny FullControl rule for the current user name on the path. The remove
    ''' call only matches a rule with the same identity, rights and type. Any failure, such as a
    ''' missing path or no right to change the ACL, is swallowed, so the caller gets no signal.
    ''' </summary>
    Public Sub LockFolder(ByVal blnLock As Boolean, ByVal strFldPath As String)
        Try
            Dim fldInfo As FileSystemSecurity = File.GetAccessControl(strFldPath)

            If (blnLock) Then
                fldInfo.AddAccessRule(New FileSystemAccessRule(Environment.UserName, FileSystemRights.FullControl, AccessControlType.Deny))
                File.SetAccessControl(strFldPath, fldInfo)
            Else
                fldInfo.RemoveAccessRule(New FileSystemAccessRule(Environment.UserName, FileSystemRights.FullControl, AccessControlType.Deny))
                File.SetAccessControl(strFldPath, fldInfo)
            End If
        Catch ex As Exception
        End Try
    End Sub

#Region "/*--Function used to Get Embeding Resource Script --*/"
    ''' <summary>
    ''' Function Used to Get Embeding Resource Script from Assembly .. 
    ''' in case of we need to embedding resource outside forms ...
    ''' </summary>
    ''' <param name="v">Name Of Embeding Resource</param>
    ''' <returns>its Script in String Type</returns>
    ''' <remarks></remarks>
    Public Shared Function GetEmbeddedResourceByName(ByVal v As String) As String
        ' Reads the named resource from the assembly that contains this code.
        Return GetEmbeddedResources(System.Reflection.Assembly.GetExecutingAssembly(), v)
    End Function
    ''' <summary>
    ''' The name must be the full manifest resource name, and the text is read as UTF-8 unless a
    ''' byte-order mark gives another encoding.
    ''' </summary>
    Public Shared Function GetEmbeddedResources(ByVal assembly As System.Reflection.Assembly, ByVal name As String) As String
        Dim embeddedName As String = ""
        Using stream As IO.Stream = assembly.GetManifestResourceStream(name)
            Using reader As New IO.StreamReader(stream)
                embeddedName = reader.ReadToEnd()
                reader.Close()
            End Using
            stream.Close()
        End Using
        Return embeddedName
    End Function
#End Region

End Class
