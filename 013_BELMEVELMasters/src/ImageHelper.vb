' Moves bitmaps between memory and image columns of the company database. SaveImage shrinks the
' picture with CreateThumbnail, encodes it as JPEG with Image2Byte and hands the bytes to
' InsertInImageTable, which runs the UPDATE through ADO with the bytes bound to its single "?"
' marker. Byte2Image turns stored bytes back into a Bitmap; OpenImageFile returns what
' OLEObjectHelper.OpenFile returns.
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports System.IO
Imports System.Windows.Forms
Imports FENLAVIA.Tally

#Region "Image Help Object"
Public Class ImageHelper
    Public Shared Function CreateThumbnail(ByVal image As Bitmap) As Bitmap
        Dim bResult As Bitmap
        With image
            ' The shorter side becomes 30 pixels and the longer keeps the aspect ratio: a 300 by
            ' 600 image gives 30 by 60. The Double ratio is rounded when assigned to Int16.
            Dim shtSquareSideLength As Int16 = 30
            If .Width < .Height Then
                Dim shtHeight As Int16 = .Height / .Width * shtSquareSideLength
                bResult = New Bitmap(image, shtSquareSideLength, shtHeight)
            Else
                Dim shtWidth As Int16 = .Width / .Height * shtSquareSideLength
                bResult = New Bitmap(image, shtWidth, shtSquareSideLength)

            End If
        End With
        Return bResult
    End Function

    Public Shared Function Byte2Image(ByVal byteArray() As Byte) As Bitmap
        If byteArray Is Nothing Then Return Nothing

        Dim stm As New System.IO.MemoryStream(byteArray)
        Dim bResult As Bitmap
        ' The bitmap is copied so the stream can be closed; a GDI+ Bitmap read from a stream needs
        ' that stream open for its whole life.
        Using bTemp As New Bitmap(stm)
            bResult = New Bitmap(bTemp)
        End Using
        stm.Close()

        Return bResult
    End Function
    Public Shared Function Image2Byte(ByVal image As Bitmap, ByVal format As ImageFormat) As Byte()

        Dim stm As New MemoryStream
        image.Save(stm, format)

        Dim bResult() As Byte
        ReDim bResult(stm.Length - 1)

        ' Save leaves the position at the end, so it is rewound before the whole stream is read
        ' into the array sized to its length.
        stm.Position = 0
        stm.Read(bResult, 0, stm.Length)
        stm.Close()

        Return bResult

    End Function
    Public Shared Function SaveImage(ByVal TableName As String, ByVal lookupFieldName As String, _
                              ByVal lookupID As Integer, ByVal ImageFieldName As String, _
                              ByVal image As Bitmap) As Boolean
        Dim strQuery As String
        Dim objBIRImagethumbnail As Bitmap = Nothing

        Try
            objBIRImagethumbnail = CreateThumbnail(image)
            Dim thumbnailByteArray() As Byte = ImageHelper.Image2Byte(objBIRImagethumbnail, ImageFormat.Jpeg)
            ' The lookup ID is written into the query text while the image goes in as the bound
            ' "?" value; any failure in sizing, encoding or the update returns False, and only the
            ' thumbnail is disposed, not the caller's image.
            strQuery = "UPDATE " & TableName & " SET " & ImageFieldName & " = ?" & _
                        " WHERE " & lookupFieldName & " = " & lookupID

            InsertInImageTable(strQuery, thumbnailByteArray)
            Return True
        Catch ex As Exception
            Return False
        Finally
            If objBIRImagethumbnail IsNot Nothing Then objBIRImagethumbnail.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Runs an update whose one ADO "?" marker takes the bytes (an image or file column) on the
    ''' company database.
    ''' </summary>
    Public Shared Sub InsertInImageTable(ByVal query As String, ByVal bytes() As Byte)
        Dim cn As New ADODB.Connection
        cn.Open(GetDestinationProvider() & CompanyDatabaseName(GetDatabase()))
        Try
            Dim cmd As New ADODB.Command
            cmd.ActiveConnection = cn
            cmd.CommandText = query
            cmd.Parameters.Append(cmd.CreateParameter("", ADODB.DataTypeEnum.adLongVarBinary, ADODB.ParameterDirectionEnum.adParamInput, bytes.Length, bytes))
            cmd.Execute()
        Finally
            cn.Close()
        End Try
    End Sub

    Public Shared Function OpenImageFile() As FileDetails
        Return OLEObjectHelper.OpenFile()
    End Function
End Class
#End Region
