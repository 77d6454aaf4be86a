/*
 * RegionHandler keeps one Region per Control in a Hashtable; it can fill them, list them as pairs,
 * or find which control's region holds a point. RenderHTML does all its parsing in the
 * constructor. It loads the entity name table and cleans a copy of the text: it lowercases tag
 * names, turns p, hr, table, tr, td and br tags into asterisk markers and decodes character
 * entities. It then passes the result to TextFormattedReader and HTMLConvert, which yield the text
 * items and the overall format. RenderText later fills the background and borders and paints the
 * items as glyph paths through DrawTextToCanvas, which it calls twice.
 */
using System;
using System.Collections;
using System.Collections.Generic;
using System.Collections.Specialized;
using System.Drawing;
using System.Drawing.Drawing2D;
using System.Text;
using System.Windows.Forms;
using Microsoft.VisualBasic;
using LorveTor.HTML;

namespace LorveTor.Graphics.Render
{

    /// <summary>
    ///     RegionHandler holds a collection of balloon regions
    /// </summary>
    internal class RegionHandler
    {
        /// <summary>
        /// Keys are Controls and values are Regions; Hashtable enumeration does not follow
        /// insertion order, so every loop below visits regions in an unspecified order.
        /// </summary>
        private Hashtable RegionCol;

        /// <summary>
        ///     Constructor
        /// </summary>
        public RegionHandler()
        {
            RegionCol = new Hashtable();
        }

        /// <summary>
        ///     Adds a Region to the region collection
        /// </summary>
        /// <param name="rgn">
        ///     Balloon Region
        /// </param>
        /// <param name="key">
        public int Add(Region rgn, Control key)
        {
            // Returns the count after the call. With two controls stored, adding a region for one
            // of them again replaces it and returns 2, while a new control returns 3. A null key
            // makes ContainsKey throw, and the catch turns that into the unchanged count.
            int count = default;
            try
            {
                if ((RegionCol.ContainsKey(key)))
                {
                    RegionCol[key] = rgn;
                    count = RegionCol.Count;
                }
                else
                {
                    RegionCol.Add(key, rgn);
                    count = RegionCol.Count;
                }
            }
            catch
            {
                count = RegionCol.Count;
            }
            return count;
        }

        /// <summary>
        ///     Clears all Regions from the region Collection
        /// </summary>
        public void Clear()
        {
            RegionCol.Clear();
        }

        /// <summary>
        ///     Returns the ammount of Regions in the region collection
        /// </summary>
        public int Count()
        {
            return RegionCol.Count;
        }

        /// <summary>
        ///     Draws all the region onto the specified graphics object
        /// </summary>
        /// <param name="g">
        public void draw(System.Drawing.Graphics g)
        {
            // Each region is filled with its own new brush at alpha 127, so overlapping regions
            // show through one another.
            foreach (DictionaryEntry kvp in RegionCol)
            {
                g.FillRegion(new SolidBrush(Color.FromArgb(127, 127, 127, 255)), (Region)kvp.Value);
            }
        }

        /// <summary>
        /// Each element is a two-item ArrayList holding the Region at index 0 and its Control at
        /// index 1.
        /// </summary>
        public ArrayList GetAllRadio()
        {
            var radios = new ArrayList();
            foreach (DictionaryEntry kvp in RegionCol)
            {
                ArrayList pair = new ArrayList();
                pair.Add((Region)kvp.Value);
                pair.Add(kvp.Key);
                radios.Add(pair);
            }
            return radios;
        }

        /// <summary>
        ///     Checks to see if the coordinates are within a region
        /// </summary>
        /// <param name="x">
        ///     The X coordinate
        /// </param>
        /// <param name="y">
        ///     The Y coordiante
        /// </param>
        /// <param name="ctlName">
        ///     The Index of the Region within the region collection
        /// </param>
        /// <returns>
        /// </returns>
        public bool InBounds(float x, float y, ref Control ctlName)
        {
            try
            {
                // The first region that contains the point wins; with overlapping regions, which
                // control is reported depends on Hashtable order. On a miss ctlName is left as the
                // caller passed it, and any exception also reports a miss.
                foreach (DictionaryEntry reg in RegionCol)
                {
                    if (((Region)reg.Value).IsVisible(x, y))
                    {
                        ctlName = (Control)reg.Key;
                        return true;
                    }
                }
                return false;
            }
            catch
            {
                return false;
            }
        }

        /// <summary>
        ///     Removes a Region from the collection by index
        /// </summary>
        /// <param name="index">
        ///     The index of the region holder name to remove
        /// </param>
        public void Remove(int index)
        {
            // The index is a position in a snapshot of the keys in Hashtable order, not the order
            // the controls were added; an index below 0 or past the end removes nothing.
            object[] keys = new object[RegionCol.Count];
            RegionCol.Keys.CopyTo(keys, 0);
            if (index >= 0 && index < keys.Length)
            {
                RegionCol.Remove(keys[index]);
            }
        }

        /// <summary>
        ///     Removes a Region from the collection by its name
        /// </summary>
        /// <param name="key">
        ///     The name of the region to remove
        /// </param>
        public void Remove(string key)
        {
            // Hashtable.Remove matches the string against the stored keys by Equals and hash code,
            // and does nothing when no key matches.
            RegionCol.Remove(key);
        }
    }

    public class RenderHTML
    {
        /// <summary>
        /// The raw text is kept, and HowManyCharacters measures it rather than the cleaned copy.
        /// </summary>
        private string _htmlText;

        /// <summary>
        /// Maps entity names to decimal character codes stored as strings;
        /// ConvertHTMLEntityToString parses them.
        /// </summary>
        private System.Collections.Specialized.StringDictionary HTMLHexCharCol;
        /// <summary>
        /// Handed to TextFormattedReader in processHTMLText and enumerated as HTMLText items in
        /// DrawTextToCanvas.
        /// </summary>
        private Collection TextRenderCol;
        private LorveTor.HTML.HTMLFormat htmlFormat;

        public RenderHTML(string Text)
        {
            _htmlText = Text;
            // The entity table must exist before processHTMLText, because cleaning decodes named
            // entities through it; an unknown entity name or a malformed numeric entity throws out
            // of the constructor.
            LoadHTMLHexCharCol();
            processHTMLText();
        }

        private void CleanHTML(StringBuilder sb)
        {
            // Lowercasing runs first so upper-case tags such as <P> match the lower-case patterns
            // in CleanSingleHTMLTag. Entities are decoded last, so an escaped tag such as
            // &lt;p&gt; becomes literal <p> text instead of a marker.
            LowerCaseHMTLTags(sb);
            CleanSingleHTMLTag("p", ref sb);
            CleanSingleHTMLTag("hr", ref sb);
            CleanSingleHTMLTag("table", ref sb);
            CleanSingleHTMLTag("tr", ref sb);
            CleanSingleHTMLTag("td", ref sb);
            CleanSingleHTMLTag("br", ref sb);

            ConvertHMTLCharacterEntity(sb);
        }

        private void CleanSingleHTMLTag(string TagName, ref System.Text.StringBuilder s)
        {
            s.Replace("<" + TagName + ">", "*" + TagName + "*");
            s.Replace("</" + TagName + ">", "*/" + TagName + "*");
            s.Replace("<" + TagName + "/>", "*" + TagName + "/*");
        }

        private void ConvertHMTLCharacterEntity(StringBuilder sb)
        {
            // lengthOnEntry is used below as a stop condition for the
            // named-entity loop.
            string text = sb.ToString();
            int lengthOnEntry = text.Length;
            // IndexOf + 1 > 0 means the substring was found. Each pass replaces every copy of the
            // first entity found, so repeated entities are decoded in one pass.
            while (text.IndexOf("&#") + 1 > 0)
            {
                int entityStart = text.IndexOf("&#");
                // The entity runs from "&#" to the next ";". After "&#" and ";" are removed, the
                // rest must parse as a decimal int, so "&#169;" and "&#00169;" yield character
                // code 169. An entity with no ";" after it, or a non-number, throws.
                string numericEntity = text.Substring(entityStart, text.IndexOf(";", entityStart) - entityStart + 1);
                string charCode = numericEntity.Replace("&#", "");
                charCode = charCode.Replace(";", "");
                string chr = ((char)int.Parse(charCode)).ToString();
                text = text.Replace(numericEntity, chr);
                // The caller's builder is rewritten after each replacement so that it always holds
                // the current text.
                sb.Clear().Append(text);
            }
            // Each pass takes the first "&" in the text and runs to the next ";". If no ";"
            // follows, decoding stops, and that "&" and everything after it stay as they are.
            while (text.IndexOf("&") + 1 > 0)
            {
                int namedStart = text.IndexOf("&");
                int namedEnd = text.IndexOf(";", namedStart);
                if (namedEnd < 0)
                {
                    break;
                }
                // For "&copy;" the name "copy" is looked up, giving code 169, and every "&copy;"
                // is replaced by that single character.
                string namedEntity = text.Substring(namedStart, namedEnd - namedStart + 1);
                text = text.Replace(namedEntity, ConvertHTMLEntityToString(namedEntity));
                sb.Clear().Append(text);

                if (lengthOnEntry == text.Length)
                {
                    break;
                }
            }
        }

        private string ConvertHTMLEntityToString(string value)
        {
            // Every "&" and ";" is stripped, leaving the bare name. A name missing from the table
            // returns null from the StringDictionary, and int.Parse(null) throws
            // ArgumentNullException.
            System.Text.StringBuilder sb = new System.Text.StringBuilder(value);
            sb.Replace("&", "");
            sb.Replace(";", "");
            return ((char)int.Parse(HTMLHexCharCol[sb.ToString()])).ToString();
        }

        private Rectangle DrawTextToCanvas(System.Drawing.Graphics g, int MaxWidth, bool RenderText, int TitleFontSize, int Titlewidth)
        {
            // Bounds start at (10, 10) with zero size and are passed to HTMLFormat.PointToPixel as
            // the position for each item's path.
            Rectangle textBounds = new Rectangle(10, 10, 0, 0);
            foreach (HTMLText textItem in TextRenderCol)
            {
                string font = textItem.fontfamily;
                // Each item's size is offset by TitleFontSize, so an item of size 10 with
                // TitleFontSize 2 is drawn at 12.
                int fontSize = textItem.fontsize + TitleFontSize;
                StringFormat stringFormat = HTMLFormat.GetStringFormatFromAlign(htmlFormat.Align);
                // An item is drawn only when it is not a title, the collection holds more than one
                // item, and its text is longer than three characters; a single-item collection
                // therefore draws nothing.
                if (!textItem.IsTitle && TextRenderCol.Count > 1 && textItem.txt.Length > 3)
                {
                    GraphicsPath gp = new GraphicsPath();
                    // A trailing space is appended to the text before it becomes a path.
                    string txt = textItem.txt + Strings.Space(1);
                    // Style 0 is FontStyle.Regular, and fontSize is used as the em size of the
                    // glyph path.
                    gp.AddString(txt, new FontFamily(font), 0, fontSize, HTMLFormat.PointToPixel(textBounds, default(RectangleF), true), stringFormat);
                    // Winding mode fills overlapping glyph contours solid instead of leaving
                    // alternating holes.
                    gp.FillMode = System.Drawing.Drawing2D.FillMode.Winding;

                    // Render Underline
                    if (textItem.UnderLine)
                    {
                        // Underlines are drawn before the glyph fill so the text paints over them.
                        // The highlight styles draw coloured bands 34, 20 or 8 pixels tall at the
                        // path's bottom edge, and the 34-pixel band starts at x 0 rather than at
                        // the path's left edge. The Regular styles draw black bars 1 to 6 pixels
                        // tall, starting 2 pixels above that edge.
                        Pen p = new Pen(Color.Black);
                        if (textItem.UnderLineStyle == HTMLUnderline.Highlight_34_Pixels)
                        {
                            p.Width = 34;
                            p.Color = Color.FromArgb(255, 255, 40, 148);
                            g.FillRectangle(p.Brush, 0, gp.GetBounds().Bottom - 2, gp.GetBounds().Width, 34);
                        }
                        else if (textItem.UnderLineStyle == HTMLUnderline.Highlight_20_Pixels)
                        {
                            if (textItem.txt.Substring(textItem.txt.Length - 1, 1) == " ")
                            {
                                g.FillRectangle(new SolidBrush(Color.FromArgb(255, 255, 255, 0)), gp.GetBounds().Left, gp.GetBounds().Bottom - 2, gp.GetBounds().Width, 20);
                            }
                            else
                            {
                                g.FillRectangle(new SolidBrush(Color.FromArgb(255, 255, 255, 0)), gp.GetBounds().Left, gp.GetBounds().Bottom - 2, gp.GetBounds().Width, 20);
                            }
                        }
                        else if (textItem.UnderLineStyle == HTMLUnderline.Highlight_8_Pixels)
                        {
                            if (textItem.txt.Substring(textItem.txt.Length - 1, 1) == " ")
                            {
                                g.FillRectangle(new SolidBrush(Color.FromArgb(255, 255, 255, 0)), gp.GetBounds().Left, gp.GetBounds().Bottom, gp.GetBounds().Width, 8);
                            }
                            else
                            {
                                g.FillRectangle(new SolidBrush(Color.FromArgb(255, 255, 255, 0)), gp.GetBounds().Left, gp.GetBounds().Bottom, gp.GetBounds().Width, 8);
                            }
                        }
                        else if (textItem.UnderLineStyle == HTMLUnderline.Regular_1_Pixel)
                        {
                            g.FillRectangle(new SolidBrush(Color.Black), gp.GetBounds().Left, gp.GetBounds().Bottom - 2, gp.GetBounds().Width, 1);
                        }
                        else if (textItem.UnderLineStyle == HTMLUnderline.Regular_2_Pixels)
                        {
                            g.FillRectangle(new SolidBrush(Color.Black), gp.GetBounds().Left, gp.GetBounds().Bottom - 2, gp.GetBounds().Width, 2);
                        }
                        else if (textItem.UnderLineStyle == HTMLUnderline.Regular_3_Pixels)
                        {
                            g.FillRectangle(new SolidBrush(Color.Black), gp.GetBounds().Left, gp.GetBounds().Bottom - 2, gp.GetBounds().Width, 3);
                        }
                        else if (textItem.UnderLineStyle == HTMLUnderline.Regular_4_Pixels)
                        {
                            g.FillRectangle(new SolidBrush(Color.Black), gp.GetBounds().Left, gp.GetBounds().Bottom - 2, gp.GetBounds().Width, 4);
                        }
                        else if (textItem.UnderLineStyle == HTMLUnderline.Regular_5_Pixels)
                        {
                            g.FillRectangle(new SolidBrush(Color.Black), gp.GetBounds().Left, gp.GetBounds().Bottom - 2, gp.GetBounds().Width, 5);
                        }
                        else if (textItem.UnderLineStyle == HTMLUnderline.Regular_6_Pixels)
                        {
                            g.FillRectangle(new SolidBrush(Color.Black), gp.GetBounds().Left, gp.GetBounds().Bottom - 2, gp.GetBounds().Width, 6);
                        }
                    }
                    // Render Background Graphics

                    if (!(textItem.BackColor == htmlFormat.BackColor))
                    {
                        // Background colour is painted only when it differs from the format's back
                        // colour, and it fills the glyph shape itself, not a box around it.
                        g.FillPath(new SolidBrush(textItem.BackColor), gp);
                    }

                    // The outline is stroked and then filled in the foreground colour, so each
                    // glyph edge gains a one-pixel stroke.
                    g.DrawPath(new Pen(new SolidBrush(textItem.ForeColor)), gp);
                    g.FillPath(new SolidBrush(textItem.ForeColor), gp);
                }
            }

            // Width gains 5 pixels of padding only when it is non-zero; a zero width stays zero.
            if (textBounds.Width > 0)
            {
                textBounds.Width = textBounds.Width + 5;
            }

            return textBounds;
        }



        public int HowManyCharacters(System.Drawing.Graphics g)
        {
            // The width available is xMaxWidth minus X minus RightMargin, e.g. 200 - 10 - 10 =
            // 180, and the raw uncleaned text is measured.
            return HTMLConvert.HowManyCharacter(g, htmlFormat.xMaxWidth - htmlFormat.X - htmlFormat.RightMargin, _htmlText);
        }

        private void LoadHTMLHexCharCol()
        {
            // Keys are entity names without the & and ;, and values are decimal code strings.
            HTMLHexCharCol = new StringDictionary();

            // convrt numbers to chars using http://www.unicode.org/charts/

            HTMLHexCharCol["quot"] = "34";
            HTMLHexCharCol["amp"] = "38";
            HTMLHexCharCol["lt"] = "60";
            HTMLHexCharCol["gt"] = "62";
            HTMLHexCharCol["nbsp"] = "160";
            HTMLHexCharCol["iexcl"] = "161";
            HTMLHexCharCol["cent"] = "162";
            HTMLHexCharCol["pound"] = "163";
            HTMLHexCharCol["curren"] = "164";
            HTMLHexCharCol["yen"] = "165";
            HTMLHexCharCol["brvbar"] = "166";
            HTMLHexCharCol["sect"] = "167";
            HTMLHexCharCol["uml"] = "168";
            HTMLHexCharCol["copy"] = "169";
            HTMLHexCharCol["ordf"] = "170";
            HTMLHexCharCol["laquo"] = "171";
            HTMLHexCharCol["not"] = "172";
            HTMLHexCharCol["shy"] = "173";
            HTMLHexCharCol["reg"] = "174";
            HTMLHexCharCol["macr"] = "175";
            HTMLHexCharCol["deg"] = "176";
            HTMLHexCharCol["plusmn"] = "177";
            HTMLHexCharCol["sup2"] = "178";
            HTMLHexCharCol["sup3"] = "179";
            HTMLHexCharCol["acute"] = "180";
            HTMLHexCharCol["micro"] = "181";
            HTMLHexCharCol["para"] = "182";
            HTMLHexCharCol["middot"] = "183";
            HTMLHexCharCol["cedil"] = "184";
            HTMLHexCharCol["sup1"] = "185";
            HTMLHexCharCol["ordm"] = "186";
            HTMLHexCharCol["raquo"] = "187";
            HTMLHexCharCol["frac14"] = "188";
            HTMLHexCharCol["frac12"] = "189";
            HTMLHexCharCol["frac34"] = "190";
            HTMLHexCharCol["iquest"] = "191";
            HTMLHexCharCol["Agrave"] = "192";
            HTMLHexCharCol["Aacute"] = "193";
            HTMLHexCharCol["Acirc"] = "194";
            HTMLHexCharCol["Atilde"] = "195";
            HTMLHexCharCol["Auml"] = "196";
            HTMLHexCharCol["Aring"] = "197";
            HTMLHexCharCol["AElig"] = "198";
            HTMLHexCharCol["Ccedil"] = "199";
            HTMLHexCharCol["Egrave"] = "200";
            HTMLHexCharCol["Eacute"] = "201";
            HTMLHexCharCol["Ecirc"] = "202";
            HTMLHexCharCol["Euml"] = "203";
            HTMLHexCharCol["Igrave"] = "204";
            HTMLHexCharCol["Iacute"] = "205";
            HTMLHexCharCol["Icirc"] = "206";
            HTMLHexCharCol["Iuml"] = "207";
            HTMLHexCharCol["ETH"] = "208";
            HTMLHexCharCol["Ntilde"] = "209";
            HTMLHexCharCol["Ograve"] = "210";
            HTMLHexCharCol["Oacute"] = "211";
            HTMLHexCharCol["Ocirc"] = "212";
            HTMLHexCharCol["Otilde"] = "213";
            HTMLHexCharCol["Ouml"] = "214";
            HTMLHexCharCol["times"] = "215";
            HTMLHexCharCol["Oslash"] = "216";
            HTMLHexCharCol["Ugrave"] = "217";
            HTMLHexCharCol["Uacute"] = "218";
            HTMLHexCharCol["Ucirc"] = "219";
            HTMLHexCharCol["Uuml"] = "220";
            HTMLHexCharCol["Yacute"] = "221";
            HTMLHexCharCol["THORN"] = "222";
            HTMLHexCharCol["szlig"] = "223";
            HTMLHexCharCol["agrave"] = "224";
            HTMLHexCharCol["aacute"] = "225";
            HTMLHexCharCol["acirc"] = "226";
            HTMLHexCharCol["atilde"] = "227";
            HTMLHexCharCol["auml"] = "228";
            HTMLHexCharCol["aring"] = "229";
            HTMLHexCharCol["aelig"] = "230";
            HTMLHexCharCol["ccedil"] = "231";
            HTMLHexCharCol["egrave"] = "232";
            HTMLHexCharCol["eacute"] = "233";
            HTMLHexCharCol["ecirc"] = "234";
            HTMLHexCharCol["euml"] = "235";
            HTMLHexCharCol["igrave"] = "236";
            HTMLHexCharCol["iacute"] = "237";
            HTMLHexCharCol["icirc"] = "238";
            HTMLHexCharCol["iuml"] = "239";
            HTMLHexCharCol["eth"] = "240";
            HTMLHexCharCol["ntilde"] = "241";
            HTMLHexCharCol["ograve"] = "242";
            HTMLHexCharCol["oacute"] = "243";
            HTMLHexCharCol["ocirc"] = "244";
            HTMLHexCharCol["otilde"] = "245";
            HTMLHexCharCol["ouml"] = "246";
            HTMLHexCharCol["divide"] = "247";
            HTMLHexCharCol["oslash"] = "248";
            HTMLHexCharCol["ugrave"] = "249";
            HTMLHexCharCol["uacute"] = "250";
            HTMLHexCharCol["ucirc"] = "251";
            HTMLHexCharCol["uuml"] = "252";
            HTMLHexCharCol["yacute"] = "253";
            HTMLHexCharCol["thorn"] = "254";
            HTMLHexCharCol["yuml"] = "255";
        }

        private void LowerCaseHMTLTags(StringBuilder sb)
        {
            // Replacement is plain and case-sensitive over the whole text, inside tags and out, so
            // body text changes too: "Paris" becomes "paris" and every capital Q becomes q.
            sb.Replace("BR", "br");
            sb.Replace("IMG", "img");
            sb.Replace("HR", "hr");
            sb.Replace("DIV", "div");
            sb.Replace("P", "p");
            sb.Replace("H1", "h1");
            sb.Replace("H2", "h2");
            sb.Replace("H3", "h3");
            sb.Replace("H4", "h4");
            sb.Replace("H5", "h5");
            sb.Replace("H6", "h6");
            sb.Replace("TABLE", "table");
            sb.Replace("TR", "tr");
            sb.Replace("TD", "td");
            sb.Replace("SUP", "sup");
            sb.Replace("SUB", "sub");

            sb.Replace("ACRONYM", "acronym");
            sb.Replace("ABBR", "abbr");

            sb.Replace("CADDRESS", "caddress");
            sb.Replace("DFN", "dfn");

            sb.Replace("CITE", "cite");
            sb.Replace("Q", "q");
            sb.Replace("CODE", "code");
        }

        private void processHTMLText()
        {
            // Cleaning works on a copy, so _htmlText stays as given.
            StringBuilder sb = new StringBuilder(_htmlText);
            CleanHTML(sb);

            TextRenderCol = new Collection();
            // The cleaned text and the new collection go to TextFormattedReader, and
            // HTMLConvert.ToHTMLFormat returns the format used for alignment, colours and margins.
            htmlFormat = HTMLConvert.ToHTMLFormat(new TextFormattedReader(TextRenderCol, sb.ToString()), 201);
        }

        public void RenderText(ref System.Drawing.Graphics g, Color FillColor1, Color FillColor2, LinearGradientMode Gradient, int TitleFontSize, int TitleWidth, int Width)
        {

            // Any exception during drawing is swallowed, so the caller may get a partly drawn
            // balloon and no error.
            try
            {
                bool RenderText = false;
                Rectangle textBounds = new Rectangle();
                // The first pass fills the glyph paths too; the background fill that follows
                // paints over them before the second pass draws the text on top.
                textBounds = DrawTextToCanvas(g, TitleWidth - (htmlFormat.X + htmlFormat.RightMargin), RenderText, TitleFontSize, 0);

                // default(Color) is Color.Empty, so the format's back colour is used only when
                // both fill colours are unset. If just one is set, the gradient runs between it
                // and Color.Empty.
                if (FillColor1 == default && FillColor2 == default)
                {
                    // With the zero-height bounds that DrawTextToCanvas returns, this strip is
                    // Width by 5 pixels.
                    g.FillRectangle(new SolidBrush(htmlFormat.BackColor), 0, 0, Width, textBounds.Height + 5);
                }
                else
                {
                    // The rectangle is one pixel narrower than Width so the gradient matches the
                    // outer border drawn next.
                    Rectangle rec = new Rectangle(0, 0, Width - 1, textBounds.Height + 5);
                    g.FillRectangle(new LinearGradientBrush(rec, FillColor1, FillColor2, Gradient), rec);
                }
                // Draw border
                g.DrawRectangle(new Pen(Color.FromArgb(255, 152, 181, 226)), 0, 0, Width - 1, textBounds.Height + 5);
                // Draw inner border
                g.DrawRectangle(new Pen(Color.FromArgb(204, 241, 243, 250)), 4, 4, textBounds.Width - 4, textBounds.Height - 5);

                // The second pass passes TitleWidth as its last argument; the returned bounds are
                // not used after this.
                RenderText = true;
                textBounds = DrawTextToCanvas(g, TitleWidth - (htmlFormat.X + htmlFormat.RightMargin), RenderText, TitleFontSize, TitleWidth);
            }
            catch (Exception ex)
            {
                //NonFatal Exception
            }
        }
    }
}
