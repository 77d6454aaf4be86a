''' <summary>
''' The colours the entry screens' bordered panels and labels share.
''' </summary>
Friend Module KeyColors
    ''' <summary>The border colour of the bordered panels and labels (the window frame colour).</summary>
    Friend ReadOnly KeyColor As Color = SystemColors.WindowFrame
End Module
