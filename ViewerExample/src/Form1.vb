''' <summary>
''' Form1 is the main window. Its Load handler builds an HTML page as one string, sets the base path
''' and style sheet on the AxrmpBrowser1 control, and then hands the page to the control. When the
''' user clicks the link named FormLink, Form1 opens Form2 as a modal dialog and shows the Answer
''' that Form2 built from its own HTML form. The menu items swap the style sheet, print the page,
''' toggle mouse selection, open the same dialog without reading its result, or close the window.
''' </summary>
Public Class Form1

    ''' <summary>
    ''' Entry point. STAThread puts the UI thread in a single-threaded COM apartment, which Windows
    ''' Forms and the hosted ActiveX control require.
    ''' </summary>
    <System.STAThread()> Public Shared Sub Main()
        Application.Run(New Form1)
    End Sub

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private Sub AxrmpBrowser1_HTMLClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles AxrmpBrowser1.HTMLClick
        ' Only the anchor with name=FormLink in the Load HTML matches, so clicks anywhere else on
        ' the page do nothing.
        If AxrmpBrowser1.CurrentElement.getAttribute("Name", 0) = "FormLink" Then
            Dim oQuestion As New Form2
            With oQuestion
                ' This blocks until Form2 sets its DialogResult in the submit handler or the user
                ' closes the dialog. If the dialog is closed without submitting, Answer stays ""
                ' and the message shows only its prefix.
                .ShowDialog()
                'Use A MessageBox Here
                MsgBox("You Answered : " & vbCrLf & .Answer)
                ' A form shown with ShowDialog is only hidden when the dialog ends, so it is still
                ' alive for reading Answer above and is closed here afterwards.
                .Close()
            End With

        End If


    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim sHTML As String
        'Basic Example - Generating HTML
        'This isn't the best tool for generating formatted HTML

        sHTML = "<table width='100%'  border='0'>"
        ' Each line appends to sHTML. The result is one table with two rows: text on the left and
        ' a small image on the right.
        sHTML = sHTML & "  <tr>"
        sHTML = sHTML & "    <td width='96%' valign='top'><p align='center'>nBit HTML Viewer ActiveX Control</p>"
        sHTML = sHTML & "      <p align='left' id='FirstPara'>Features</p>      <ul><li>Display media rich content via HTML in your applications</li>"
        sHTML = sHTML & "        <li>Binds to your datasource</li>"
        sHTML = sHTML & "        <li>Track users mouse clicks</li>"
        sHTML = sHTML & "        <li>Supports the addition of any number of custom right-click context menu items </li>"
        sHTML = sHTML & "      </ul>"
        sHTML = sHTML & "      <p>With the HTML Viewer you can </p>"
        sHTML = sHTML & "      <ul>"
        sHTML = sHTML & "        <li>Display templated richmedia content </li>"
        ' This anchor's name is the value the HTMLClick handler checks for.
        sHTML = sHTML & "        <li>Collect information from HTML <A name=FormLink href=Forms>forms</A> </li>"
        sHTML = sHTML & "        <li>Show text and images in the one control</li>"
        sHTML = sHTML & "        <li>Allow users to naviagte through data</li>"
        sHTML = sHTML & "        <li>The possibilites are endless</li>"
        sHTML = sHTML & "    </ul>"
        sHTML = sHTML & "      <p align=center><B>And, its only $US24.95</B><br><BR>"
        sHTML = sHTML & "    </p>    </td>"
        ' The image source is a relative path, which the control resolves against the BaseHREF set
        ' in Load.
        sHTML = sHTML & "    <td width='4%' valign='top'><div align='right'><img src='icon-logo.gif' width='32' height='32' align='top'></div></td>"
        sHTML = sHTML & "  </tr>"
        sHTML = sHTML & "  <tr>"
        sHTML = sHTML & "    <td>A HTML viewer activeX control for any software developer. Integrates easily into any development environment that support activeX controls. Perfect for the programmer who wants to display media rich content in HTML format in their applications."
        sHTML = sHTML & "      <p>Supports HTML input as a string or URL. CSS can by included from a URL or a valid CSS rules string. Mouse clicks can be tracked and users can copy HTML from the control as text or HTML. <br>"
        sHTML = sHTML & "    </p></td>"
        sHTML = sHTML & "    <td valign='bottom'><img src='icon-logo.gif' width='32' height='32' align='top'></td>"
        sHTML = sHTML & "  </tr>"
        sHTML = sHTML & "</table>"
        'Set the path to the current Executable path.
        'Relative paths assume a simulated location of the Executable path
        AxrmpBrowser1.BaseHREF = Replace(Application.StartupPath & "\", "\", "/")
        'Use a Style Sheet
        AxrmpBrowser1.CSSText = "BODY {border:1px dashed green;margin:0;font-family:Verdana, Arial, Helvetica, sans-serif; font-size: .9em}"
        AxrmpBrowser1.CSSHttp = False

        ' The body is assigned after the base path and the style sheet have been set.
        AxrmpBrowser1.bodyHTML = sHTML


    End Sub


    ''' <summary>
    ''' Opens the same question dialog as the FormLink click, but ignores its Answer.
    ''' </summary>
    Private Sub DynamicControlExampleMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DynamicControlExampleMenuItem.Click
        Dim oQuestion As New Form2
        With oQuestion
            .ShowDialog()
            .Close()
        End With
    End Sub

    Private Sub ExitMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitMenuItem.Click
        Me.Close()
    End Sub

    Private Sub PrintMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintMenuItem.Click
        'Print the Document
        AxrmpBrowser1.printDocument(False)
    End Sub

    Private Sub SansSerifMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SansSerifMenuItem.Click
        ' This rule matches the Load style except that it adds overflow:hidden.
        AxrmpBrowser1.CSSText = "BODY {border:1px dashed green;margin:0;font-family:Verdana, Arial, Helvetica, sans-serif;overflow:hidden; font-size: .9em}"

    End Sub

    Private Sub SerifMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SerifMenuItem.Click
        ' This rule is the same as the sans-serif one except for the font family.
        AxrmpBrowser1.CSSText = "BODY {border:1px dashed green;margin:0;font-family:Times New Roman,serif;overflow:hidden; font-size: .9em}"
    End Sub

    Private Sub AllowSelectionMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AllowSelectionMenuItem.Click
        ' The control property and the menu check are each flipped on their own, so they stay in
        ' step only if they started in the same state.
        AxrmpBrowser1.AllowMouseSelect = Not (AxrmpBrowser1.AllowMouseSelect)
        AllowSelectionMenuItem.Checked = Not (AllowSelectionMenuItem.Checked)
    End Sub
End Class
