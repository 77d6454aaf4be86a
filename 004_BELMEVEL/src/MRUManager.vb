Imports System.IO
Imports System.Runtime.InteropServices
Imports System.Text

''' <summary>
''' Managed Recently List similar to Microsoft Office
''' </summary>
''' <remarks></remarks>
Public Class MRUManager

#Region " Sub-Structures "

    ''' <summary>
    ''' Holds a value for a Recently Used List
    ''' </summary>
    ''' <remarks></remarks>
    <Serializable()> _
    Public Structure MRUItem
        Public Name As String
        Public FinancialPeriod As String
        Private mFileName As String
        ''' <summary>
        ''' Shared, so every item shortens to the same 100-character limit.
        ''' </summary>
        Private Shared maxDisplayLength As Integer = 100

        Public ReadOnly Property ShortFileName() As String
            Get
                ' Names under 100 characters are shown whole. Names of 100 or more go through
                ' GetShortDisplayName.
                If mFileName.Length < maxDisplayLength Then
                    Return mFileName
                End If
                Return GetShortDisplayName(mFileName, maxDisplayLength)
            End Get
        End Property

        Public Property Filename() As String
            Get
                Return Me.mFileName
            End Get
            Set(ByVal value As String)
                Me.mFileName = value
                ' Forward slashes become backslashes, so "C:/a/b" and "C:\a\b" store the same
                ' path. Assigning Nothing throws, because Replace is called on it.
                Me.mFileName = Me.mFileName.Replace("/", "\")
            End Set
        End Property

        ''' <summary>
        ''' Only the file name goes into the XML. Name and FinancialPeriod are left out.
        ''' </summary>
        Public Function GetXML() As String
            Return String.Format( _
              "<File FileName=""{0}"" />", _
              System.Security.SecurityElement.Escape(Me.Filename))
        End Function

        Private Function GetShortDisplayName(ByVal longName As String, ByVal maxLen As Integer) As String

        End Function
    End Structure

#End Region

#Region " Class-level Declarations "

    ''' <summary>
    ''' Stores the list of recently used files so that we can reorder it
    ''' </summary><remarks></remarks>
    Private mruList As System.Collections.ArrayList

    Private maxNumberOfFiles As Integer

#End Region

#Region " Win32 Calls "

    ''' <summary>
    ''' The ANSI entry point is used, so characters outside the system code page do not survive the
    ''' round trip.
    ''' </summary>
    <DllImport("shlwapi.dll", EntryPoint:="PathCompactPathExA", ExactSpelling:=True, CharSet:=CharSet.Ansi, SetLastError:=True)> _
    Private Shared Function PathCompactPathEx( _
          ByVal pszOut As StringBuilder, _
          <MarshalAs(UnmanagedType.VBByRefStr)> ByRef pszSrc As String, _
          ByVal cchMax As Integer, _
          ByVal dwFlags As Integer) As Integer
    End Function

#End Region

#Region " Constructor and destructor "

    Public Sub New()
        Me.mruList = New System.Collections.ArrayList()


    End Sub 'New

#End Region

#Region " Public Properties "

    ''' <summary>
    ''' Returns the list of MRU files on demand.
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property List() As System.Collections.ArrayList
        Get
            Return Me.mruList
        End Get
    End Property

#End Region

#Region " Public methods "

    ''' <summary>
    ''' Adds the provided file to the MRU list.
    ''' </summary>
    ''' <param name="file"></param><remarks></remarks>
    Public Overloads Sub Add(ByVal name As String, ByVal financialPeriod As String, ByVal file As String)

     End Sub

    ''' <summary>
    ''' Removes the given file from the MRU list.
    ''' </summary>
    ''' <param name="file"></param><remarks></remarks>
    Public Sub Remove(ByVal file As String)

    End Sub

    Public Sub SaveMRU()

        Try


            


        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Clears the list
    ''' </summary><remarks></remarks>
    Public Sub Clear()
        Me.mruList.Clear()
    End Sub

    Public Overrides Function ToString() As String
    End Function

#End Region

#Region " Private methods "

    Private Sub LoadMRU()



    End Sub

#End Region


End Class 'MRUManager
