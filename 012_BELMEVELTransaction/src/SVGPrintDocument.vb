' A PrintDocument subclass that carries SVG markup as a plain string through its SVG property and
' attaches a handler to its own PrintPage event.
Imports System.Drawing.Printing

Public Class SVGPrintDocument
    Inherits PrintDocument

    Dim mSVG As String

    Public Property SVG() As String
        Get
            Return mSVG
        End Get
        Set(ByVal value As String)
            mSVG = value
        End Set
    End Property


    Private Sub SVGPrintDocument_PrintPage(ByVal sender As Object,
                                           ByVal e As PrintPageEventArgs) _
    Handles MyBase.PrintPage

    End Sub

End Class
