''' <summary>
''' Entry points of the archiver library and the error codes it returns.
''' </summary>
Public Class UnsafeNativeMethods

    ' Used in 32 bit Version for 32 bit OS
    Public Declare Ansi Function SevenZip Lib "32" (ByVal hwnd As Integer, ByVal szCmdLine As String, ByVal szOutput As String, ByVal dwSize As Integer) As Integer

    ' Used in 32 bit Version for 32 bit OS
    Public Declare Ansi Function SevenZipGetVersion Lib "32" () As Short

    ''' <summary>
    ''' &amp;H8000S is the Short value -32768, so every code below is negative. For example,
    ''' ERROR_DISK_SPACE = -32768 + 5 = -32763.
    ''' </summary>
    Public Const ERROR_START As Short = &H8000S
    ''' <summary>
    ''' The codes are compared with the Integer that SevenZip returns, and a Short widens to Integer
    ''' with its sign kept.
    ''' </summary>
    Public Const ERROR_DISK_SPACE As Short = ERROR_START + 5
    ''' <summary>
    ''' Each constant is ERROR_START plus a small offset. Short + Integer literal gives an Integer,
    ''' and VB allows narrowing it back to Short here because the value is a constant that fits. Any
    ''' offset from 0 to 32767 stays in range (32767 gives -1); a larger offset would not fit and
    ''' the declaration would fail to compile. Example: -32768 + 6 = -32762.
    ''' </summary>
    Public Const ERROR_READ_ONLY As Short = ERROR_START + 6
    ''' <summary>
    ''' Offsets increase by one per line with no repeats, so each value maps back to exactly one
    ''' name; -32768 + 7 = -32761.
    ''' </summary>
    Public Const ERROR_USER_SKIP As Short = ERROR_START + 7
    Public Const ERROR_UNKNOWN_TYPE As Short = ERROR_START + 8
    Public Const ERROR_METHOD As Short = ERROR_START + 9
    Public Const ERROR_PASSWORD_FILE As Short = ERROR_START + 10
    Public Const ERROR_VERSION As Short = ERROR_START + 11
    ''' <summary>
    ''' ERROR_FILE_CRC is -32768 + 12 = -32756, one above ERROR_VERSION. Comparing the returned
    ''' Integer against -32756 matches only this name.
    ''' </summary>
    Public Const ERROR_FILE_CRC As Short = ERROR_START + 12
    ''' <summary>
    ''' ERROR_FILE_OPEN is -32768 + 13 = -32755. A code for an entry inside the archive, as against
    ''' ERROR_ARC_FILE_OPEN further down, which is -32744.
    ''' </summary>
    Public Const ERROR_FILE_OPEN As Short = ERROR_START + 13
    Public Const ERROR_MORE_FRESH As Short = ERROR_START + 14
    Public Const ERROR_NOT_EXIST As Short = ERROR_START + 15
    Public Const ERROR_ALREADY_EXIST As Short = ERROR_START + 16
    Public Const ERROR_TOO_MANY_FILES As Short = ERROR_START + 17
    Public Const ERROR_MAKEDIRECTORY As Short = ERROR_START + 18
    Public Const ERROR_CANNOT_WRITE As Short = ERROR_START + 19
    Public Const ERROR_HUFFMAN_CODE As Short = ERROR_START + 20
    Public Const ERROR_COMMENT_HEADER As Short = ERROR_START + 21
    Public Const ERROR_HEADER_CRC As Short = ERROR_START + 22
    Public Const ERROR_HEADER_BROKEN As Short = ERROR_START + 23
    ''' <summary>
    ''' ERROR_ARC_FILE_OPEN is -32768 + 24 = -32744. Keep it apart from ERROR_FILE_OPEN when
    ''' branching on the result, since the two differ by 11.
    ''' </summary>
    Public Const ERROR_ARC_FILE_OPEN As Short = ERROR_START + 24
    Public Const ERROR_NOT_ARC_FILE As Short = ERROR_START + 25
    Public Const ERROR_CANNOT_READ As Short = ERROR_START + 26
    Public Const ERROR_FILE_STYLE As Short = ERROR_START + 27
    Public Const ERROR_COMMAND_NAME As Short = ERROR_START + 28
    Public Const ERROR_MORE_HEAP_MEMORY As Short = ERROR_START + 29
    Public Const ERROR_ENOUGH_MEMORY As Short = ERROR_START + 30
    Public Const ERROR_ALREADY_RUNNING As Short = ERROR_START + 31
    ''' <summary>
    ''' ERROR_USER_CANCEL is -32768 + 32 = -32736, one above ERROR_ALREADY_RUNNING (-32737).
    ''' </summary>
    Public Const ERROR_USER_CANCEL As Short = ERROR_START + 32
    Public Const ERROR_HARC_ISNOT_OPENED As Short = ERROR_START + 33
    Public Const ERROR_NOT_SEARCH_MODE As Short = ERROR_START + 34
    Public Const ERROR_NOT_SUPPORT As Short = ERROR_START + 35
    Public Const ERROR_TIME_STAMP As Short = ERROR_START + 36
    Public Const ERROR_TMP_OPEN As Short = ERROR_START + 37
    Public Const ERROR_LONG_FILE_NAME As Short = ERROR_START + 38
    Public Const ERROR_ARC_READ_ONLY As Short = ERROR_START + 39
    Public Const ERROR_SAME_NAME_FILE As Short = ERROR_START + 40
    Public Const ERROR_NOT_FIND_ARC_FILE As Short = ERROR_START + 41
    Public Const ERROR_RESPONSE_READ As Short = ERROR_START + 42
    Public Const ERROR_NOT_FILENAME As Short = ERROR_START + 43
    ''' <summary>
    ''' ERROR_TMP_COPY is -32768 + 44 = -32724. Inserting a new offset in this run would shift
    ''' nothing else, because each value is fixed by its own offset rather than by its position.
    ''' </summary>
    Public Const ERROR_TMP_COPY As Short = ERROR_START + 44
    Public Const ERROR_EOF As Short = ERROR_START + 45
    Public Const ERROR_ADD_TO_LARC As Short = ERROR_START + 46
    Public Const ERROR_TMP_BACK_SPACE As Short = ERROR_START + 47
    Public Const ERROR_SHARING As Short = ERROR_START + 48
    Public Const ERROR_NOT_FIND_FILE As Short = ERROR_START + 49
    Public Const ERROR_LOG_FILE As Short = ERROR_START + 50
    Public Const ERROR_NO_DEVICE As Short = ERROR_START + 51
    Public Const ERROR_GET_ATTRIBUTES As Short = ERROR_START + 52
    Public Const ERROR_SET_ATTRIBUTES As Short = ERROR_START + 53
    Public Const ERROR_GET_INFORMATION As Short = ERROR_START + 54
    ''' <summary>
    ''' ERROR_GET_POINT is -32768 + 55 = -32713 and ERROR_SET_POINT follows at -32712.
    ''' </summary>
    Public Const ERROR_GET_POINT As Short = ERROR_START + 55
    Public Const ERROR_SET_POINT As Short = ERROR_START + 56
    Public Const ERROR_CONVERT_TIME As Short = ERROR_START + 57
    Public Const ERROR_GET_TIME As Short = ERROR_START + 58
    Public Const ERROR_SET_TIME As Short = ERROR_START + 59
    Public Const ERROR_CLOSE_FILE As Short = ERROR_START + 60
    Public Const ERROR_HEAP_MEMORY As Short = ERROR_START + 61
    Public Const ERROR_HANDLE As Short = ERROR_START + 62
    ''' <summary>
    ''' ERROR_TIME_STAMP_RANGE is -32768 + 63 = -32705. It is distinct from ERROR_TIME_STAMP at
    ''' -32732.
    ''' </summary>
    Public Const ERROR_TIME_STAMP_RANGE As Short = ERROR_START + 63
    Public Const ERROR_MAKE_ARCHIVE As Short = ERROR_START + 64
    Public Const ERROR_NOT_CONFIRM_NAME As Short = ERROR_START + 65
    Public Const ERROR_UNEXPECTED_EOF As Short = ERROR_START + 66
    Public Const ERROR_INVALID_END_MARK As Short = ERROR_START + 67
    Public Const ERROR_INVOLVED_FILE As Short = ERROR_START + 68
    Public Const ERROR_NO_END_MARK As Short = ERROR_START + 69
    Public Const ERROR_HDR_INVALID_SIZE As Short = ERROR_START + 70
    ''' <summary>
    ''' ERROR_UNKNOWN_LEVEL is -32768 + 71 = -32697. No constant in this class uses offsets 73
    ''' through 257, so a returned code from -32695 to -32511 matches none of these names.
    ''' </summary>
    Public Const ERROR_UNKNOWN_LEVEL As Short = ERROR_START + 71
    ''' <summary>
    ''' The last sequential code is -32768 + 72 = -32696.
    ''' </summary>
    Public Const ERROR_BROKEN_DATA As Short = ERROR_START + 72

    ' The following error code is generated on system with Win98/WinMe.
    Public Const ERROR_CANT_USE_ABSOLUTE_PATHS As Short = ERROR_START + 258

End Class
