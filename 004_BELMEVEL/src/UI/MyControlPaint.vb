Imports System.IO

Namespace UI

    Public Class MyControlPaint

        Public Shared Sub PaintFormBackground(ByVal frm As Form, ByVal e As PaintEventArgs)
            Dim gr As Graphics = e.Graphics
            gr.CompositingQuality = Drawing2D.CompositingQuality.HighQuality
            Dim bp As Bitmap

            bp = New Bitmap(40, 40, e.Graphics)
            'Then get a Graphics object from this
            Dim g As Graphics = Graphics.FromImage(bp)

            g.SmoothingMode = Drawing2D.SmoothingMode.HighQuality
            g.CompositingQuality = Drawing2D.CompositingQuality.HighQuality

            'Create Background into the Graphics-object 
            'Center clear part
            Dim rec As Rectangle = New Rectangle(0, 0, bp.Width, bp.Height)

            Dim grBr As New Drawing2D.LinearGradientBrush(rec, Color.White, Color.WhiteSmoke, Drawing2D.LinearGradientMode.ForwardDiagonal)
            Dim ri As Rectangle = rec
            ri.Inflate(-20, -20)

            g.FillRectangle(grBr, ri)

            ' If no resource has this exact name, the stream is Nothing and the Bitmap constructor
            ' throws.
            Dim pBELMEVELLogo As Stream = System.Reflection.Assembly.GetExecutingAssembly().GetManifestResourceStream("BELMEVEL.Logo.gif")
            Dim BELMEVELLogo As Bitmap = New Bitmap(pBELMEVELLogo)
            Dim alpha As Imaging.ImageAttributes = New Imaging.ImageAttributes()
            Dim clr As New Imaging.ColorMatrix
            ' A new ColorMatrix is the identity; Matrix33 scales alpha, so 0.5 halves each pixel's
            ' opacity.
            clr.Matrix33 = 0.5 'Opacity level 
            alpha.SetColorMatrix(clr)

            ' The 118 by 44 source is scaled into 112 by 48 at (-15, -20), so the logo spans x -15
            ' to 97 and y -20 to 28, and its top-left part is clipped.
            gr.DrawImage(BELMEVELLogo, New Rectangle(-15, -20, 112, 48), 0, 0, 118, 44, GraphicsUnit.Pixel, alpha)

            'faint lines in middle-top 
            Dim Pn1 As New Pen(Color.FromArgb(15, Color.White), 2)

            Dim ix As Integer = 5

            ' For a clip 100 pixels wide, ix takes 5, 25, 45, 65 and 85, and each value draws one
            ' horizontal and one vertical line; both the loop bound and the line ends use the
            ' width.
            While ix <= gr.VisibleClipBounds.Width

                gr.DrawLine(Pn1, 0, ix, gr.VisibleClipBounds.Width, ix)
                gr.DrawLine(Pn1, ix, 0, ix, gr.VisibleClipBounds.Width)
                ix = ix + 20
            End While

            Pn1.Dispose()
            alpha.Dispose()
            BELMEVELLogo.Dispose()
            pBELMEVELLogo.Dispose()
            grBr.Dispose()
            g.Dispose()
            bp.Dispose()

        End Sub

    End Class

End Namespace
