Imports System.Xml

Namespace Legends
    ''' <summary>
    ''' Writes a panel of controls as XML for the saved report: each control's type, name, text and
    ''' bounds (moved so the panel starts at origin), with the background colour.
    ''' </summary>
    Public NotInheritable Class XMLForm
        Private Sub New()
        End Sub

        Public Shared Function ToXML(ByVal controls As Control.ControlCollection, ByVal origin As Point, ByVal backColor As Color) As String
            Dim sb As New System.Text.StringBuilder
            Using w As XmlWriter = XmlWriter.Create(sb, New XmlWriterSettings With {.OmitXmlDeclaration = True})
                w.WriteStartElement("Form")
                w.WriteAttributeString("BackColor", ColorTranslator.ToHtml(backColor))
                For Each c As Control In controls
                    w.WriteStartElement("Control")
                    w.WriteAttributeString("Type", c.GetType().Name)
                    w.WriteAttributeString("Name", c.Name)
                    w.WriteAttributeString("Text", c.Text)
                    w.WriteAttributeString("Left", CStr(c.Left + origin.X))
                    w.WriteAttributeString("Top", CStr(c.Top + origin.Y))
                    w.WriteAttributeString("Width", CStr(c.Width))
                    w.WriteAttributeString("Height", CStr(c.Height))
                    w.WriteEndElement()
                Next
                w.WriteEndElement()
            End Using
            Return sb.ToString()
        End Function
    End Class
End Namespace
