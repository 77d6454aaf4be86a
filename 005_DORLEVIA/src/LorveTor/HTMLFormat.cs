/*
 * Holds the formatting of one run of marked-up text: font name, size, colour, style, the text
 * itself, and flags for line, line break and input element. GetFont turns the stored name, size
 * and style into a Font. FontColor is parsed into ForeColor when set. The nested HLink, ILink and
 * ITTag classes carry hyperlink, image source and input element data through public fields.
 */
namespace LorveTor
{
    using System;
    using System.Drawing;
    using System.Windows.Forms;

    using LorveTor;

    using Microsoft.VisualBasic;
    using Microsoft.VisualBasic.CompilerServices;

    using UtilityLibrary;

namespace HTML
{
    internal class HTMLFormat
    {
        private string _fontColor;
        private string _fontName;
        private short _fontSize;
        private Color _foreColor;
        private bool _isInputType;
        private bool _line;
        private bool _lineBreak;
        private FontStyle _style;
        private string _text;
        /// <summary>
        /// Maps sizes 1..7 to pixel heights through index size - 1. Size 3 reads 0x10, so it
        /// becomes 16 pixels.
        /// </summary>
        private short[] FontSizeConvert = new short[] { 10, 13, 0x10, 0x13, 0x18, 0x1d, 0x32 };
        /// <summary>
        /// These public fields start out null. IsHyperLink reads HyperLink directly, so HyperLink
        /// must be assigned before that property is used.
        /// </summary>
        public HLink HyperLink;
        public ILink ImageLink;
        public ITTag InputType;

        public string FontColor
        {
            set
            {
                this._fontColor = value;
                // Parsed once here, so ForeColor is ready without reparsing the raw string.
                this._foreColor = this.ConvertColorToValue(value);
            }
        }

        public string FontName
        {
            set
            {
                this._fontName = value;
            }
        }

        public short FontSize
        {
            set
            {
                this._fontSize = value;
            }
        }

        public Color ForeColor
        {
            get
            {
                return this._foreColor;
            }
        }

        public bool IsHyperLink
        {
            get
            {
                return this.HyperLink.IsValid();
            }
        }

        public bool IsInputType
        {
            get
            {
                return this._isInputType;
            }
            set
            {
                this._isInputType = value;
            }
        }

        public bool Line
        {
            get
            {
                return this._line;
            }
            set
            {
                this._line = value;
            }
        }

        public bool LineBreak
        {
            get
            {
                return this._lineBreak;
            }
            set
            {
                this._lineBreak = value;
            }
        }

        public FontStyle Style
        {
            get
            {
                return this._style;
            }
            set
            {
                // New flags are OR-ed in rather than replacing the style. Setting Bold then Italic
                // gives Bold | Italic, and a flag once set stays set for the life of the object.
                this._style |= value;
            }
        }

        public string Text
        {
            get
            {
                return this._text;
            }
            set
            {
                this._text = value;
            }
        }

        private Color ConvertColorToValue(string ColorName)
        {
            // A null or blank name falls back to black.
            if (ColorName == null || ColorName.Trim().Length == 0)
            {
                return Color.Black;
            }
            try
            {
                // ColorTranslator.FromHtml accepts forms such as "#FF0000" or named colours.
                // Anything it rejects also falls back to black.
                return ColorTranslator.FromHtml(ColorName.Trim());
            }
            catch (Exception)
            {
                return Color.Black;
            }
        }

        public Font GetFont()
        {
            string name = this._fontName;
            // A missing or blank font name falls back to the Windows Forms default font.
            if (name == null || name.Trim().Length == 0)
            {
                name = Control.DefaultFont.Name;
            }
            // Sizes 1..7 come from the table in pixels. Size 5 reads 0x18, giving a 24-pixel font.
            if (this._fontSize >= 1 && this._fontSize <= this.FontSizeConvert.Length)
            {
                return new Font(name, (float)this.FontSizeConvert[this._fontSize - 1], this._style, GraphicsUnit.Pixel);
            }
            // Larger sizes are taken literally in the Font default unit of points, so 12 gives a
            // 12-point font.
            if (this._fontSize > 0)
            {
                return new Font(name, (float)this._fontSize, this._style);
            }
            // A size of zero or below keeps the default font size.
            return new Font(name, Control.DefaultFont.Size, this._style);
        }

        public class HLink
        {
            private string _helpLink;
            private string _helpNS;

            public string HelpNameSpace
            {
                get
                {
                    return this._helpNS;
                }
                set
                {
                    this._helpNS = value;
                }
            }

            public string HRef
            {
                get
                {
                    return this._helpLink;
                }
                set
                {
                    this._helpLink = value;
                }
            }

            public bool IsValid()
            {
                // True only when the link differs from "" and still has text after trimming, so "
                // " counts as invalid.
                return (!(ObjectType.ObjTst(this._helpLink, "", false) == 0) && this._helpLink.Trim().Length > 0);
            }
        }

        public class ILink
        {
            private string _imgLink;

            public string Src
            {
                get
                {
                    return this._imgLink;
                }
                set
                {
                    // The setter stores the value joined onto the application root plus
                    // "HelpMsgs\", so the getter returns that full path, not the assigned string.
                    this._imgLink = FileUtil.JoinPaths(Conversions.ToString(Operators.ConcatenateObject(ApplicationHelper.m_rootPath, "HelpMsgs\\")), value);
                }
            }
        }

        /// <summary>
        /// Holds the attributes of one input element together with the rectangle it occupies.
        /// </summary>
        public class ITTag
        {
            private bool _checked;
            private string _name;
            private Rectangle _rect;
            private string _type;
            private string _value;

            public Rectangle Bounds
            {
                get
                {
                    return this._rect;
                }
                set
                {
                    this._rect = value;
                }
            }

            public bool Checked
            {
                get
                {
                    return this._checked;
                }
                set
                {
                    this._checked = value;
                }
            }

            public string Name
            {
                get
                {
                    return this._name;
                }
                set
                {
                    this._name = value;
                }
            }

            public string Type
            {
                get
                {
                    return this._type;
                }
                set
                {
                    this._type = value;
                }
            }

            public string Value
            {
                get
                {
                    return this._value;
                }
                set
                {
                    this._value = value;
                }
            }
        }
    }
}
}
