Public Class Form2

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private WithEvents oBrowser As AxgalbeTix.AxrmpBrowser
    ''' <summary>
    ''' This stays empty until the CLOSE button is clicked, so a caller reading Answer must allow
    ''' for "".
    ''' </summary>
    Dim m_Answer As String = ""
    ReadOnly Property Answer() As String
        Get
            Return m_Answer
        End Get
    End Property

    Private Sub Form2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Add a HTML Form to the browser control
        Dim sQuestion As String

        ' sQuestion starts as Nothing, which the & operator treats as an empty string.
        sQuestion = sQuestion & "<form name='form1' method='post' action=''>"
        sQuestion = sQuestion & "  <table width='100%'  border='0'>"
        sQuestion = sQuestion & "    <tr>"
        sQuestion = sQuestion & "      <td valign='top'>Your Name is ? </td>"
        sQuestion = sQuestion & "      <td valign='top'><input type='text' id='Question1'></td>"
        sQuestion = sQuestion & "    </tr>"
        sQuestion = sQuestion & "    <tr>"
        sQuestion = sQuestion & "      <td width='47%' valign='top'><p align='left'>Forms are easy to fill in ? <br>"
        sQuestion = sQuestion & "      </p></td>"
        sQuestion = sQuestion & "      <td width='53%' valign='top'>"
        sQuestion = sQuestion & "        <div align='left'>"
        sQuestion = sQuestion & "          <select id='Question2'>"
        sQuestion = sQuestion & "            <option value='Yes' selected>Yes</option>"
        sQuestion = sQuestion & "            <option value='No'>No</option>"
        sQuestion = sQuestion & "          </select>"
        sQuestion = sQuestion & "        </div></td>"
        sQuestion = sQuestion & "    </tr>"
        sQuestion = sQuestion & "    <tr>"
        sQuestion = sQuestion & "      <td><p align=center>"
        sQuestion = sQuestion & "        <input id='SubmitButton' type='submit' name='Submit' value='CLOSE'>"
        sQuestion = sQuestion & "        <br>"
        sQuestion = sQuestion & "      </p></td>"
        sQuestion = sQuestion & "      <td valign='bottom'><img src='icon-logo.gif' width='32' height='32' align='top'></td>"
        sQuestion = sQuestion & "    </tr>"
        sQuestion = sQuestion & "  </table>"
        sQuestion = sQuestion & "</form>"

        ' The browser is built here rather than in the designer, so it exists only after Load has
        ' run.
        Me.oBrowser = New AxgalbeTix.AxrmpBrowser
        Me.Controls.Add(oBrowser)
        With oBrowser
            .Dock = DockStyle.Fill
            .Visible = True
            .bodyHTML = sQuestion
            .BaseHREF = Replace(Application.StartupPath & "\", "\", "/")
            .CSSHttp = False
            .CSSText = "BODY {border:1px dashed green;margin:0;font-family:Verdana, Arial, Helvetica, sans-serif;overflow:hidden; font-size: .9em}"
        End With

    End Sub

    ''' <summary>
    ''' The ids Question1, Question2 and SubmitButton in the markup above must match the ones read
    ''' here.
    ''' </summary>
    Private Sub oBrowser_HTMLClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles oBrowser.HTMLClick
        'Respond to the Dynamic Forms Submit Button
        If oBrowser.CurrentElement.id = "SubmitButton" Then
            'Capture the Focus - Dynamic Javascript Action
            m_Answer = "Your name : " & oBrowser.Document.getElementById("Question1").getAttribute("value", 0) & vbCrLf & "The Question : " & oBrowser.Document.getElementById("Question2").getAttribute("value", 0)
            ' Setting DialogResult hides the form, which ends the caller's ShowDialog and re-enables
            ' its owner (Hide alone leaves the owner disabled under Mono), but keeps the form alive,
            ' so the caller can still read Answer before closing it. For example, Answer holds
            ' "Your name : " plus the typed text, a line break, then "The Question : Yes".
            Me.DialogResult = DialogResult.OK
        End If
    End Sub
End Class
