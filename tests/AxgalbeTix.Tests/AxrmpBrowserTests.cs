/*
 * Exercises the AxrmpBrowser control inside a real, shown Windows Forms form. Each test sets
 * content or properties on the control, then inspects the hosted viewer and its rendered child
 * controls to check what the control reports and which events it raises. The helpers drive the
 * viewer as a user would: Shown finds a rendered control by its text, and Click calls the
 * protected OnMouseUp. RightClick opens the viewer's context menu and closes it again so its items
 * can be read. Each test instance gets a fresh temporary folder as a base address for files the
 * control loads, and Dispose deletes it along with the form.
 */
using System;
using System.IO;
using System.Linq;
using System.Reflection;
using System.Runtime.InteropServices;
using System.Windows.Forms;
using AxgalbeTix;
using galbeTix;
using Xunit;

namespace AxgalbeTix.Tests
{
    public class AxrmpBrowserTests : IDisposable
    {
        private readonly Form form = new Form();
        private readonly AxrmpBrowser browser = new AxrmpBrowser { Dock = DockStyle.Fill };
        /// <summary>
        /// Ends with a slash so that file names appended to it, and BaseHREF set from it, resolve
        /// inside the folder; the GUID keeps each test instance's folder distinct.
        /// </summary>
        private readonly string folder = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N")) + "/";

        public AxrmpBrowserTests()
        {
            Directory.CreateDirectory(folder);
            form.Controls.Add(browser);
            // The form is shown and messages pumped once so the control is created and hosting its
            // viewer before any test touches it.
            form.Show();
            Application.DoEvents();
        }

        public void Dispose()
        {
            form.Dispose();
            // Recursive delete, since tests leave files such as sheet.css or page.html in the
            // folder.
            Directory.Delete(folder, true);
        }

        private Control Viewer
        {
            // The viewer is the control's first child; its own first child is the rendered page.
            get { return browser.Controls[0]; }
        }

        private Control Shown(string text)
        {
            // Looks only at the page's direct children and returns the first whose Text matches;
            // First throws when nothing matches, which fails the test.
            return Viewer.Controls[0].Controls.Cast<Control>().First(c => c.Text == text);
        }

        private static void Click(Control control, MouseButtons button = MouseButtons.Left)
        {
            // OnMouseUp is protected, so it is invoked by reflection, feeding the control a
            // one-click mouse-up at (1,1) without moving the real pointer.
            typeof(Control).GetMethod("OnMouseUp", BindingFlags.NonPublic | BindingFlags.Instance).Invoke(control, new object[] { new MouseEventArgs(button, 1, 1, 1, 0) });
        }

        private ToolStripItemCollection RightClick(string text)
        {
            Click(Shown(text), MouseButtons.Right);
            // Closing the menu right away keeps it from staying open, while the items it was built
            // with remain readable.
            Viewer.ContextMenuStrip.Close();
            return Viewer.ContextMenuStrip.Items;
        }

        private ToolStripItem CopyItem(string text)
        {
            // Single throws unless exactly one item is labelled Copy.
            return RightClick(text).Cast<ToolStripItem>().Single(i => i.Text == "Copy");
        }

        private static Timer WhenOpen(Func<Form, bool> accept, Action<Form> act)
        {
            // Polls every 50 ms on the UI thread because the dialogs opened in Printing are modal:
            // the test is blocked inside show() until act closes the form.
            Timer timer = new Timer { Interval = 50 };
            timer.Tick += delegate
            {
                Form open = Application.OpenForms.Cast<Form>().FirstOrDefault(f => f.Visible && accept(f));
                if (open != null)
                {
                    // Stopped first so that a later tick cannot act on a second matching form.
                    timer.Stop();
                    act(open);
                }
            };
            timer.Start();
            return timer;
        }

        [Fact]
        public void UseBeforeTheControlExistsThrows()
        {
            AxrmpBrowser unhosted = new AxrmpBrowser();
            // A control never placed on a form has not been created, so even setting bodyHTML
            // throws instead of storing the value.
            Assert.Throws<AxHostStandIn.AxHost.InvalidActiveXStateException>(() => unhosted.bodyHTML = "<p>x</p>");
        }

        [Fact]
        public void ContentAndSettings()
        {
            browser.allHTML = "<html><head><title>First</title></head><body><p id='a'>Hello</p></body></html>";
            Assert.Equal("<p id='a'>Hello</p>", browser.bodyHTML);
            Assert.Equal("First", browser.get_DocumentTitle());
            Assert.Equal("a", browser.Document.getElementById("a").id);
            // Setting the title through the viewer's own interface, not through the control,
            // checks that the control reads the title back from the viewer and that allHTML is
            // rebuilt with it.
            string title = "Second";
            ((dalnorenBrowser)Viewer).set_DocumentTitle(ref title);
            Assert.Equal("Second", browser.get_DocumentTitle());
            Assert.Contains("<title>Second</title>", browser.allHTML);

            browser.BorderStyle = ControlBorderStyle.vbSingle;
            Assert.Equal(ControlBorderStyle.vbSingle, browser.BorderStyle);
            browser.BorderStyle = ControlBorderStyle.vbNone;
            Assert.Equal(ControlBorderStyle.vbNone, browser.BorderStyle);
            // CtlHandle is the viewer's window handle narrowed to 32 bits.
            Assert.Equal(Viewer.Handle.ToInt32(), browser.CtlHandle);
        }

        [Fact]
        public void CssHttpReadsTheSheetAtTheAddress()
        {
            // NoSuchFont is not installed, so the family list falls back to serif; overflow:hidden
            // should turn off scrolling on the page.
            File.WriteAllText(folder + "sheet.css", "BODY {font-family: NoSuchFont, serif; overflow:hidden}");
            browser.bodyHTML = "<p>Text</p>";
            browser.CSSText = "sheet.css";
            // BaseHREF is set last; the assertions below show the sheet was read from the folder
            // once all three settings were in place.
            browser.CSSHttp = true;
            browser.BaseHREF = folder;
            Control page = Viewer.Controls[0];
            Assert.Equal(System.Drawing.FontFamily.GenericSerif.Name, page.Font.FontFamily.Name);
            Assert.False(((ScrollableControl)page).AutoScroll);

            // Turning CSSHttp off drops the sheet, and the page returns to the viewer's font.
            browser.CSSHttp = false;
            Assert.Equal(Viewer.Font.FontFamily.Name, page.Font.FontFamily.Name);
        }

        [Fact]
        public void ClicksSetTheCurrentElement()
        {
            int clicks = 0, rightClicks = 0;
            browser.HTMLClick += delegate { clicks++; };
            browser.HTMLRightClick += delegate { rightClicks++; };
            browser.bodyHTML = "<p id='para'>Click <a id='link' href='x'>here</a></p>";

            // The left click lands on the paragraph's own text, so the current element becomes the
            // p and HTMLClick is raised once.
            Click(Shown("Click"));
            Assert.Equal(1, clicks);
            Assert.Equal("para", browser.CurrentElement.id);

            // A right-click on the link text selects the a element and raises only HTMLRightClick;
            // the click count stays at 1 until the next left click.
            RightClick("here");
            Assert.Equal(1, rightClicks);
            Assert.Equal("link", browser.CurrentElement.id);
            // Attribute lookup ignores case, so HREF finds href, and an absent attribute gives
            // null.
            Assert.Equal("x", browser.CurrentElement.getAttribute("HREF"));
            Assert.Null(browser.CurrentElement.getAttribute("name"));

            // Clicking the page outside any element leaves a current element whose id is empty.
            Click(Viewer.Controls[0]);
            Assert.Equal("", browser.CurrentElement.id);
            Assert.Equal(2, clicks);
        }

        [Fact]
        public void CustomRightClickMenu()
        {
            string one = "one", two = "two", text = "One", text2 = "Two";
            bool enabled = true, notChecked = false, visible = true, hidden = false;
            // MenuAdd returns the new item's index, counting from 0 in order of addition.
            Assert.Equal(0, browser.MenuAdd(ref one, ref text, ref enabled, ref notChecked, ref visible));
            Assert.Equal(1, browser.MenuAdd(ref two, ref text2, ref enabled, ref notChecked, ref visible));
            // Hides item two, so only One and Copy appear in the menu below.
            browser.MenuChange(ref two, ref notChecked, ref enabled, ref hidden);
            int before = 0;
            __dalnorenBrowser_CustomMenuClickEvent clicked = null;
            browser.CustomMenuBeforeClick += delegate { before++; };
            // The handler copies the event as received and then edits checked and enabled; the
            // second right-click shows those edits written back to the menu item.
            browser.CustomMenuClick += (sender, e) => { clicked = new __dalnorenBrowser_CustomMenuClickEvent(e.name, e.index, e.@checked, e.enabled); e.@checked = true; e.enabled = false; };
            browser.bodyHTML = "<p>Menu</p>";

            ToolStripItemCollection items = RightClick("Menu");
            Assert.Equal(1, before);
            // Custom items come before the built-in Copy item, and the hidden item is left out.
            Assert.Equal(new[] { "One", "Copy" }, items.Cast<ToolStripItem>().Select(i => i.Text));
            items["one"].PerformClick();
            Assert.Equal("one", clicked.name);
            Assert.Equal(0, clicked.index);
            Assert.False(clicked.@checked);
            Assert.True(clicked.enabled);

            ToolStripMenuItem again = (ToolStripMenuItem)RightClick("Menu")["one"];
            Assert.True(again.Checked);
            Assert.False(again.Enabled);
            Assert.True(browser.MenuRemove(ref one));
            // Removing the same name a second time reports false.
            Assert.False(browser.MenuRemove(ref one));
            Assert.Equal(new[] { "Copy" }, RightClick("Menu").Cast<ToolStripItem>().Select(i => i.Text));
        }

        [Fact]
        public void ClipboardCopy()
        {
            int before = 0;
            br_Format? reported = null, answer = null;
            browser.ClipboardCopyBeforeBegin += delegate { before++; };
            // Records the format offered and, once answer is set, replaces it, which decides what
            // goes onto the clipboard.
            browser.ClipboardCopyCompleted += (sender, e) => { reported = e.clip_Format; if (answer != null) e.clip_Format = answer.Value; };
            browser.bodyHTML = "<p>Some <b>bold</b> text</p>";

            CopyItem("bold").PerformClick();
            Assert.Equal(1, before);
            // By default the copy is HTML: the clicked element's outer markup goes both to
            // GetClipboardHTML and to the clipboard text.
            Assert.Equal(br_Format.BR_FORMAT_HTML, reported);
            Assert.Equal("<b>bold</b>", browser.GetClipboardHTML());
            Assert.Equal("<b>bold</b>", Clipboard.GetText());

            answer = br_Format.BR_FORMAT_TEXT;
            CopyItem("bold").PerformClick();
            // With TEXT chosen the clipboard holds only the inner text, yet GetClipboardHTML still
            // returns the markup.
            Assert.Equal("bold", Clipboard.GetText());
            Assert.Equal("<b>bold</b>", browser.GetClipboardHTML());

            browser.ShowRightClickClipboardmenu = false;
            // With the clipboard menu off and no custom items, the context menu has no items at
            // all.
            Assert.Empty(RightClick("bold"));
        }

        [Fact]
        public void OpenUrlLoadsTheDocumentOrRaisesViewerError()
        {
            File.WriteAllText(folder + "page.html", "<html><head><title>Doc</title></head><body><p>Loaded</p></body></html>");
            browser.BaseHREF = folder;
            string url = "page.html";
            // The relative URL resolves against BaseHREF, and the page's body, title and rendered
            // text replace the earlier content.
            browser.OpenURL(ref url);
            Assert.Equal("<p>Loaded</p>", browser.bodyHTML);
            Assert.Equal("Doc", browser.get_DocumentTitle());
            Assert.Equal("Loaded", Shown("Loaded").Text);

            __dalnorenBrowser_ViewerErrorEvent error = null;
            browser.ViewerError += (sender, e) => error = e;
            // A file URL to a nonexistent file makes OpenURL raise ViewerError with the address in
            // its text and a nonzero number, while the previous page stays loaded.
            string missing = "file://" + folder + "missing.html";
            browser.OpenURL(ref missing);
            Assert.Contains(missing, error.errDesc);
            Assert.NotEqual(0, error.errNo);
            Assert.Equal("<p>Loaded</p>", browser.bodyHTML);
        }

        [Fact]
        public void HandlerEditsToViewerErrorFlowBackToTheControl()
        {
            browser.ViewerError += (sender, e) => { e.errNo = 7; e.errDesc = "handled"; };
            int errNo = 1;
            string errDesc = "raised";
            // Raising through the multicaster with ref arguments shows that the handler's edits to
            // the event object are copied back into the caller's variables.
            new AxrmpBrowserEventMulticaster(browser).ViewerError(ref errNo, ref errDesc);
            Assert.Equal(7, errNo);
            Assert.Equal("handled", errDesc);
        }

        [Fact]
        public void Printing()
        {
            bool dontShowDialog = false;
            // Each dialog is modal, so a WhenOpen timer is armed before show() to close whatever
            // new form appears; shown stays null if none opens.
            foreach (Action show in new Action[] { () => browser.printDocument(ref dontShowDialog), browser.printPreviewDocument, browser.pageSetupDocument })
            {
                Form shown = null;
                WhenOpen(f => f != form, f => { shown = f; f.Close(); });
                show();
                Assert.NotNull(shown);
            }

            // The test counts the files in the user's PDF folder, creating it if needed, and
            // expects exactly one more after a print with the dialog suppressed.
            string printed = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF");
            Directory.CreateDirectory(printed);
            int before = Directory.GetFiles(printed).Length;
            browser.bodyHTML = "<p>Printed page</p>";
            dontShowDialog = true;
            browser.printDocument(ref dontShowDialog);
            // Waits up to 150 × 200 ms = 30 s, because the file can appear after printDocument
            // returns.
            for (int i = 0; i < 150 && Directory.GetFiles(printed).Length == before; i++)
            {
                System.Threading.Thread.Sleep(200);
            }
            Assert.Equal(before + 1, Directory.GetFiles(printed).Length);
        }

        [Fact]
        public void FocusEventWhenTheViewerGetsTheFocus()
        {
            int focus = 0;
            browser.FocusEvent += delegate { focus++; };
            browser.bodyHTML = "<input type='text' id='t'>";
            // Focusing the input control inside the page and then pumping messages must raise
            // FocusEvent exactly once.
            Viewer.Controls[0].Controls[0].Focus();
            Application.DoEvents();
            Assert.Equal(1, focus);
        }

        [Fact]
        public void LicenceKeyIsRefused()
        {
            string key = "any key";
            // Setting a licence key throws COMException.
            Assert.Throws<COMException>(() => browser.setLicenceKey(ref key));
        }
    }
}
