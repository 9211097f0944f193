// Stand-in for the native viewer control (an HTML renderer), which can't be had here. It carries
// the control's CLSID, so that the ActiveX host stand-in (stubs/AxHost) creates it, implements
// galbeTix.dalnorenBrowser, and is the connection point container with one connection point for
// galbeTix.__dalnorenBrowser, whose events it fires to every advised sink. It shows the body of
// the page plainly as Windows Forms controls and keeps a small element tree whose elements answer
// as mshtml elements. setLicenceKey refuses every key.
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Drawing.Printing;
using System.IO;
using System.Linq;
using System.Net;
using System.Runtime.InteropServices;
using System.Text;
using System.Text.RegularExpressions;
using System.Windows.Forms;
using galbeTix;
using mshtml;

namespace ViewerStandIn
{
    [Guid("1394D046-2706-4EA6-9587-C4DB8638F56C")]
    public class BrowserControl : UserControl, dalnorenBrowser, UCOMIConnectionPointContainer, UCOMIConnectionPoint
    {
        private const int CONNECT_E_NOCONNECTION = unchecked((int)0x80040200);
        private static readonly string[] Blocks = { "p", "li", "tr", "br", "ul", "table", "form" };
        private readonly FlowLayoutPanel page = new FlowLayoutPanel { Dock = DockStyle.Fill };
        private readonly Dictionary<int, __dalnorenBrowser> sinks = new Dictionary<int, __dalnorenBrowser>();
        private readonly List<MenuEntry> menuEntries = new List<MenuEntry>();
        private readonly PageSettings pageSettings = new PageSettings();
        private readonly StringBuilder pageText = new StringBuilder();
        private Element root;
        private string head = "", body = "", baseHref = "", cssText = "", clipboardHtml = "";
        private bool cssHttp, singleBorder;
        private int lastCookie, printed;

        public BrowserControl()
        {
            AllowMouseSelect = true;
            ShowRightClickClipboardmenu = true;
            ContextMenuStrip = new ContextMenuStrip();
            page.MouseUp += ElementMouseUp;
            page.Resize += delegate { FitText(); };
            Controls.Add(page);
            Render();
        }

        public string bodyHTML
        {
            get { return body; }
            set { body = value ?? ""; Render(); }
        }

        public string allHTML
        {
            get { return "<html><head>" + head + "</head><body>" + body + "</body></html>"; }
            set
            {
                head = Inner(value, "head") ?? "";
                body = Inner(value, "body") ?? value ?? "";
                Render();
            }
        }

        public string BaseHREF
        {
            get { return baseHref; }
            set { baseHref = value ?? ""; Render(); }
        }

        public string CSSText
        {
            get { return cssText; }
            set { cssText = value ?? ""; Render(); }
        }

        public bool CSSHttp
        {
            get { return cssHttp; }
            set { cssHttp = value; Render(); }
        }

        public bool RespondToEvents { get; set; }

        public bool AllowMouseSelect { get; set; }

        public bool ShowRightClickClipboardmenu { get; set; }

        public IHTMLElement CurrentElement { get; set; }

        public DispHTMLDocument Document
        {
            get { return root; }
        }

        int dalnorenBrowser.Handle
        {
            get { return Handle.ToInt32(); }
        }

        ControlBorderStyle dalnorenBrowser.BorderStyle
        {
            get { return singleBorder ? ControlBorderStyle.vbSingle : ControlBorderStyle.vbNone; }
            set
            {
                // Drawn here, not through UserControl.BorderStyle: under Mono that recreates the handle
                // and leaves the page's old child windows on screen.
                singleBorder = value == ControlBorderStyle.vbSingle;
                Padding = new Padding(singleBorder ? 1 : 0);
                Invalidate();
            }
        }

        protected override void OnPaint(PaintEventArgs e)
        {
            base.OnPaint(e);
            if (singleBorder)
                ControlPaint.DrawBorder(e.Graphics, ClientRectangle, ForeColor, ButtonBorderStyle.Solid);
        }

        public string get_DocumentTitle()
        {
            return WebUtility.HtmlDecode(Inner(head, "title") ?? "");
        }

        public void set_DocumentTitle(ref string p0)
        {
            string title = "<title>" + WebUtility.HtmlEncode(p0) + "</title>";
            head = Inner(head, "title") == null ? title + head : Regex.Replace(head, "<title\\b[^>]*>.*</title>", m => title, RegexOptions.Singleline | RegexOptions.IgnoreCase);
        }

        public void OpenURL(ref string sURL)
        {
            string html;
            try
            {
                html = File.ReadAllText(Resolve(sURL));
            }
            catch (Exception ex)
            {
                int errNo = ex.HResult;
                string errDesc = "Cannot open " + sURL + ": " + ex.Message;
                Fire(sink => sink.ViewerError(ref errNo, ref errDesc));
                return;
            }
            allHTML = html;
        }

        public void setLicenceKey(ref string LicKey)
        {
            throw new COMException("The licence key was refused.", unchecked((int)0x80040112));
        }

        public short MenuAdd(ref string Name, ref string MenuText, ref bool Enabled, ref bool Checked, ref bool Visible)
        {
            menuEntries.Add(new MenuEntry { Name = Name, Text = MenuText, Enabled = Enabled, Checked = Checked, Visible = Visible });
            return (short)(menuEntries.Count - 1);
        }

        public void MenuChange(ref string Name, ref bool Checked, ref bool Enabled, ref bool Visible)
        {
            string name = Name;
            foreach (MenuEntry entry in menuEntries.Where(m => m.Name == name))
            {
                entry.Checked = Checked;
                entry.Enabled = Enabled;
                entry.Visible = Visible;
            }
        }

        public bool MenuRemove(ref string Name)
        {
            string name = Name;
            return menuEntries.RemoveAll(m => m.Name == name) > 0;
        }

        public string GetClipboardHTML()
        {
            return clipboardHtml;
        }

        public void printDocument(ref bool DontShowDialog)
        {
            using (PrintDocument document = NewPrintDocument())
            using (PrintDialog dialog = new PrintDialog { Document = document, UseEXDialog = true })
            {
                if (DontShowDialog || dialog.ShowDialog(this) == DialogResult.OK)
                {
                    document.Print();
                }
            }
        }

        public void printPreviewDocument()
        {
            using (PrintPreviewDialog dialog = new PrintPreviewDialog { Document = NewPrintDocument() })
            {
                dialog.ShowDialog(this);
            }
        }

        public void pageSetupDocument()
        {
            using (PageSetupDialog dialog = new PageSetupDialog { PageSettings = pageSettings })
            {
                dialog.ShowDialog(this);
            }
        }

        public void FindConnectionPoint(ref Guid riid, out UCOMIConnectionPoint ppCP)
        {
            if (riid != typeof(__dalnorenBrowser).GUID)
            {
                throw new COMException("No connection point for " + riid, CONNECT_E_NOCONNECTION);
            }
            ppCP = this;
        }

        public void EnumConnectionPoints(out UCOMIEnumConnectionPoints ppEnum)
        {
            throw new NotImplementedException();
        }

        public void GetConnectionInterface(out Guid pIID)
        {
            pIID = typeof(__dalnorenBrowser).GUID;
        }

        public void GetConnectionPointContainer(out UCOMIConnectionPointContainer ppCPC)
        {
            ppCPC = this;
        }

        public void Advise(object pUnkSink, out int pdwCookie)
        {
            // A sink that does not implement __dalnorenBrowser fails the cast with
            // InvalidCastException, which COM sees as E_NOINTERFACE, not the
            // CONNECT_E_CANNOTCONNECT that IConnectionPoint Advise is defined to return.
            sinks.Add(pdwCookie = ++lastCookie, (__dalnorenBrowser)pUnkSink);
        }

        public void Unadvise(int dwCookie)
        {
            if (!sinks.Remove(dwCookie))
            {
                throw new COMException("No connection for cookie " + dwCookie, CONNECT_E_NOCONNECTION);
            }
        }

        public void EnumConnections(out UCOMIEnumConnections ppEnum)
        {
            throw new NotImplementedException();
        }

        protected override void OnEnter(EventArgs e)
        {
            base.OnEnter(e);
            Fire(sink => sink.Focus());
        }

        private void Fire(Action<__dalnorenBrowser> raise)
        {
            foreach (__dalnorenBrowser sink in sinks.Values.ToList())
            {
                raise(sink);
            }
        }

        private void ElementMouseUp(object sender, MouseEventArgs e)
        {
            Element element = sender == page ? root : (Element)((Control)sender).Tag;
            CurrentElement = element;
            if (e.Button == MouseButtons.Left)
            {
                Fire(sink => sink.HTMLClick());
            }
            else if (e.Button == MouseButtons.Right)
            {
                Fire(sink => sink.HTMLRightClick());
                ShowMenu((Control)sender, e.Location, element);
            }
        }

        private void ShowMenu(Control at, Point location, Element element)
        {
            ContextMenuStrip.Items.Clear();
            if (!ShowRightClickClipboardmenu && !menuEntries.Any(m => m.Visible))
            {
                return;
            }
            Fire(sink => sink.CustomMenuBeforeClick());
            foreach (MenuEntry entry in menuEntries.Where(m => m.Visible))
            {
                MenuEntry clicked = entry;
                short index = (short)menuEntries.IndexOf(entry);
                ContextMenuStrip.Items.Add(new ToolStripMenuItem(entry.Text, null, delegate { MenuClick(clicked, index); }) { Name = entry.Name, Enabled = entry.Enabled, Checked = entry.Checked });
            }
            if (ShowRightClickClipboardmenu)
            {
                ContextMenuStrip.Items.Add("Copy", null, delegate { Copy(element); });
            }
            ContextMenuStrip.Show(at, location);
        }

        private void MenuClick(MenuEntry entry, short index)
        {
            string name = entry.Name;
            bool isChecked = entry.Checked, enabled = entry.Enabled;
            Fire(sink => sink.CustomMenuClick(ref name, ref index, ref isChecked, ref enabled));
            entry.Name = name;
            entry.Checked = isChecked;
            entry.Enabled = enabled;
        }

        private void Copy(Element element)
        {
            Fire(sink => sink.ClipboardCopyBeforeBegin());
            clipboardHtml = element.OuterHtml;
            Clipboard.SetText(clipboardHtml);
            br_Format format = br_Format.BR_FORMAT_HTML;
            Fire(sink => sink.ClipboardCopyCompleted(ref format));
            if (format == br_Format.BR_FORMAT_TEXT)
            {
                Clipboard.SetText(element.InnerText);
            }
        }

        private PrintDocument NewPrintDocument()
        {
            PrintDocument document = new PrintDocument { DocumentName = get_DocumentTitle(), DefaultPageSettings = pageSettings };
            document.BeginPrint += delegate { printed = 0; };
            document.PrintPage += PrintPage;
            return document;
        }

        private void PrintPage(object sender, PrintPageEventArgs e)
        {
            string rest = pageText.ToString(printed, pageText.Length - printed);
            int chars, lines;
            e.Graphics.MeasureString(rest, page.Font, e.MarginBounds.Size, StringFormat.GenericDefault, out chars, out lines);
            e.Graphics.DrawString(rest, page.Font, Brushes.Black, e.MarginBounds, StringFormat.GenericDefault);
            printed += chars;
            e.HasMorePages = chars > 0 && printed < pageText.Length;
        }

        private string Resolve(string address)
        {
            return Path.Combine(LocalPath(baseHref), LocalPath(address));
        }

        private static string LocalPath(string address)
        {
            Uri uri;
            return Uri.TryCreate(address, UriKind.Absolute, out uri) && uri.IsFile ? uri.LocalPath : address ?? "";
        }

        private static string Inner(string html, string tag)
        {
            Match m = Regex.Match(html ?? "", "<" + tag + "\\b[^>]*>(.*)</" + tag + ">", RegexOptions.Singleline | RegexOptions.IgnoreCase);
            return m.Success ? m.Groups[1].Value : null;
        }

        private void Render()
        {
            root = Element.Parse(body);
            pageText.Clear();
            page.SuspendLayout();
            while (page.Controls.Count > 0)
            {
                page.Controls[0].Dispose();
            }
            ApplyStyle();
            Lay(root);
            FitText();
            page.ResumeLayout();
        }

        private void ApplyStyle()
        {
            string sheet = cssText;
            if (cssHttp)
            {
                try
                {
                    sheet = File.ReadAllText(Resolve(cssText));
                }
                catch (Exception)
                {
                    sheet = "";
                }
            }
            string rule = Regex.Match(sheet, "\\bbody\\s*\\{([^}]*)\\}", RegexOptions.IgnoreCase).Groups[1].Value;
            page.Font = new Font(Family(Declaration(rule, "font-family")), Font.Size);
            page.AutoScroll = Declaration(rule, "overflow").ToLowerInvariant() != "hidden";
        }

        private static string Declaration(string rule, string property)
        {
            return Regex.Match(rule, "(?:^|;)\\s*" + property + "\\s*:\\s*([^;]*)", RegexOptions.IgnoreCase).Groups[1].Value.Trim();
        }

        private FontFamily Family(string families)
        {
            foreach (string name in families.Split(',').Select(n => n.Trim().Trim('\'', '"')))
            {
                FontFamily installed = FontFamily.Families.FirstOrDefault(f => string.Equals(f.Name, name, StringComparison.OrdinalIgnoreCase));
                if (installed != null)
                {
                    return installed;
                }
                switch (name.ToLowerInvariant())
                {
                    case "serif":
                        return FontFamily.GenericSerif;
                    case "sans-serif":
                        return FontFamily.GenericSansSerif;
                    case "monospace":
                        return FontFamily.GenericMonospace;
                }
            }
            return Font.FontFamily;
        }

        private void Lay(Element parent)
        {
            foreach (Element element in parent.Children)
            {
                bool block = Blocks.Contains(element.TagName);
                if (block)
                {
                    Break();
                }
                Control shown = Show(element);
                if (shown != null)
                {
                    shown.Tag = element.TagName == "#text" ? parent : element;
                    shown.MouseUp += ElementMouseUp;
                    page.Controls.Add(shown);
                }
                else if (element.TagName != "head" && element.TagName != "script" && element.TagName != "style")
                {
                    Lay(element);
                }
                if (block)
                {
                    Break();
                }
            }
        }

        private Control Show(Element element)
        {
            switch (element.TagName)
            {
                case "#text":
                    string text = element.InnerText;
                    if (text == "")
                    {
                        return null;
                    }
                    pageText.Append(text).Append(' ');
                    Label label = element.Within("a") ? new LinkLabel() : new Label();
                    label.Text = text;
                    label.AutoSize = true;
                    return label;
                case "input":
                    string type = (element.Attribute("type") ?? "text").ToLowerInvariant();
                    if (type == "submit" || type == "button")
                    {
                        return element.Control = new Button { Text = element.Attribute("value") ?? "Submit", AutoSize = true };
                    }
                    return type == "text" ? element.Control = new TextBox { Text = element.Attribute("value") ?? "" } : null;
                case "button":
                    return element.Control = new Button { Text = element.InnerText, AutoSize = true };
                case "select":
                    ComboBox combo = new ComboBox { DropDownStyle = ComboBoxStyle.DropDownList };
                    Element[] options = element.Children.Where(c => c.TagName == "option").ToArray();
                    combo.Items.AddRange(options);
                    combo.SelectedItem = options.FirstOrDefault(o => o.Attribute("selected") != null) ?? options.FirstOrDefault();
                    return element.Control = combo;
                case "img":
                    PictureBox picture = new PictureBox { SizeMode = PictureBoxSizeMode.StretchImage };
                    string path = Resolve(element.Attribute("src") ?? "");
                    if (File.Exists(path))
                    {
                        picture.Image = Image.FromStream(new MemoryStream(File.ReadAllBytes(path)));
                    }
                    int width, height;
                    picture.Size = new Size(int.TryParse(element.Attribute("width"), out width) ? width : picture.Image == null ? 0 : picture.Image.Width,
                        int.TryParse(element.Attribute("height"), out height) ? height : picture.Image == null ? 0 : picture.Image.Height);
                    return picture;
            }
            return null;
        }

        private void Break()
        {
            if (page.Controls.Count > 0)
            {
                page.SetFlowBreak(page.Controls[page.Controls.Count - 1], true);
            }
            if (pageText.Length > 0 && pageText[pageText.Length - 1] != '\n')
            {
                pageText.Append('\n');
            }
        }

        private void FitText()
        {
            foreach (Label label in page.Controls.OfType<Label>())
            {
                label.MaximumSize = new Size(Math.Max(page.ClientSize.Width - 30, 50), 0);
            }
        }

        private class MenuEntry
        {
            public string Name, Text;
            public bool Enabled, Checked, Visible;
        }
    }

    /// <summary>
    /// An element of the page, or a text node (TagName "#text"). The body element also answers as
    /// the document, finding elements by id below it.
    /// </summary>
    internal class Element : IHTMLElement, DispHTMLDocument
    {
        private static readonly Regex Token = new Regex("<!--.*?-->|<(/?)([a-zA-Z][a-zA-Z0-9]*)([^>]*)>|[^<]+|<", RegexOptions.Singleline);
        private static readonly Regex AttributeToken = new Regex("([^\\s=/]+)(?:\\s*=\\s*(?:'([^']*)'|\"([^\"]*)\"|([^\\s'\"]+)))?");
        private static readonly string[] Empty = { "br", "img", "input", "hr", "meta", "link" };
        public readonly string TagName, Source;
        public readonly Element Parent;
        public readonly Dictionary<string, string> Attributes = new Dictionary<string, string>(StringComparer.OrdinalIgnoreCase);
        public readonly List<Element> Children = new List<Element>();
        public int Start, End;
        public Control Control;

        private Element(string tagName, string source, Element parent)
        {
            TagName = tagName;
            Source = source;
            Parent = parent;
        }

        public string id
        {
            get { return Attribute("id") ?? ""; }
        }

        public string OuterHtml
        {
            get { return Source.Substring(Start, End - Start); }
        }

        public string InnerText
        {
            get
            {
                string text = TagName == "#text" ? WebUtility.HtmlDecode(OuterHtml) : string.Join(" ", Children.Select(c => c.InnerText));
                return Regex.Replace(text, "\\s+", " ").Trim();
            }
        }

        public static Element Parse(string html)
        {
            Element root = new Element("body", html, null) { End = html.Length }, open = root;
            foreach (Match m in Token.Matches(html))
            {
                string tag = m.Groups[2].Value.ToLowerInvariant();
                if (m.Value.StartsWith("<!--"))
                {
                    continue;
                }
                if (tag == "")
                {
                    open.Children.Add(new Element("#text", html, open) { Start = m.Index, End = m.Index + m.Length });
                }
                else if (m.Groups[1].Value == "/")
                {
                    Element closed = open;
                    while (closed != root && closed.TagName != tag)
                    {
                        closed = closed.Parent;
                    }
                    for (Element e = open; closed != root && e != closed; e = e.Parent)
                    {
                        e.End = m.Index;
                    }
                    if (closed != root)
                    {
                        closed.End = m.Index + m.Length;
                        open = closed.Parent;
                    }
                }
                else
                {
                    Element element = new Element(tag, html, open) { Start = m.Index, End = m.Index + m.Length };
                    foreach (Match a in AttributeToken.Matches(m.Groups[3].Value))
                    {
                        element.Attributes[a.Groups[1].Value] = WebUtility.HtmlDecode(a.Groups[2].Value + a.Groups[3].Value + a.Groups[4].Value);
                    }
                    open.Children.Add(element);
                    if (!Empty.Contains(tag) && !m.Value.EndsWith("/>"))
                    {
                        open = element;
                    }
                }
            }
            for (Element e = open; e != root; e = e.Parent)
            {
                e.End = html.Length;
            }
            return root;
        }

        public string Attribute(string name)
        {
            string value;
            return Attributes.TryGetValue(name, out value) ? value : null;
        }

        /// <summary>
        /// lFlags is ignored and names always match without regard to case, whereas MSHTML matches
        /// case-sensitively when lFlags is 1.
        /// </summary>
        public object getAttribute(string strAttributeName, int lFlags = 0)
        {
            if (string.Equals(strAttributeName, "value", StringComparison.OrdinalIgnoreCase))
            {
                if (Control is TextBox)
                {
                    return Control.Text;
                }
                if (Control is ComboBox)
                {
                    Element option = (Element)((ComboBox)Control).SelectedItem;
                    return option == null ? null : option.Attribute("value") ?? option.InnerText;
                }
            }
            return Attribute(strAttributeName);
        }

        public IHTMLElement getElementById(string v)
        {
            foreach (Element child in Children)
            {
                IHTMLElement found = child.Attribute("id") == v ? child : child.getElementById(v);
                if (found != null)
                {
                    return found;
                }
            }
            return null;
        }

        public bool Within(string tag)
        {
            return Parent != null && (Parent.TagName == tag || Parent.Within(tag));
        }

        public override string ToString()
        {
            return InnerText;
        }
    }
}
