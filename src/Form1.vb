''' <summary>
''' Builds HTML anchor tags from a link address and link text, either one at a time from two text
''' boxes or in bulk from a chosen text file of "url,text" lines. The single-link button shows its
''' anchor in txtlink. The file button shows each anchor in txtlinks and writes it, followed by a
''' line break tag, to createdlinks.html in the current directory. Mouse entry on either output box
''' selects all of its text for copying. Two link labels open a web address and a mail address
''' through OpenAddress.
''' </summary>
Public Class Form1

    ''' <summary>
    ''' Fills the help and about labels once, when the form loads; the mass-links text describes the
    ''' file format and output page that btngetlinksfile_Click uses.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Label3.Text = "Welcome To Link Creator" & Environment.NewLine & _
                      "This Window Tab Is For Creating Simple Links" & Environment.NewLine & _
                      Environment.NewLine & _
                      "Example:" & Environment.NewLine & _
                      Environment.NewLine & _
                      "Links Require 2 Basic Things" & Environment.NewLine & _
                      "1) A Link URL" & Environment.NewLine & _
                      "2) Link Text Which Is What Will Be Seen" & Environment.NewLine & _
                      Environment.NewLine & _
                      "Enter These Into The Following Text Fields" & Environment.NewLine & _
                      "Then Click Create Link Button" & Environment.NewLine & _
                      "Then When The Mouse Enters The Link Display Field" & Environment.NewLine & _
                      "The Created Link Will Automatically Highlight" & Environment.NewLine & _
                      "And Be Ready To Copy And Paste"

        Label4.Text = "About Us" & Environment.NewLine & _
                      Environment.NewLine & _
                      "Link Creator Is Authored And Published By" & Environment.NewLine & _
                      Environment.NewLine & _
                      Environment.NewLine & _
                      "Sample Studio" & Environment.NewLine & _
                      Environment.NewLine & _
                      "Please Visit Us At"

        Label5.Text = "Or"

        Label6.Text = "Welcome To The Mass Links Tab" & Environment.NewLine & _
                      "Here You Can Perform The Same Task As Simple Link" & Environment.NewLine & _
                      "But On A Mass Scale" & Environment.NewLine & _
                      "You Can Either Enter Each Link Line By Line" & Environment.NewLine & _
                      "Or" & Environment.NewLine & _
                      "Simply Select A Text (.txt) File Containing" & Environment.NewLine & _
                      "The Links To Be Created" & Environment.NewLine & _
                      "This Will Create A File In The Current Directory" & Environment.NewLine & _
                      "Called " & Environment.NewLine & _
                      """CreatedLinks.html""" & Environment.NewLine & _
                      "The Format Of The File To Choose From" & Environment.NewLine & _
                      "Should Be In The Form Of:" & Environment.NewLine & _
                      Environment.NewLine & _
                      "linkurl,linktext" & Environment.NewLine & _
                      Environment.NewLine & _
                      "With Each Link To Be Created On Its Own Line"
    End Sub

    ''' <summary>
    ''' Reads both fields on each click and replaces the previous result instead of appending to it.
    ''' </summary>
    Private Sub btncreatelink_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btncreatelink.Click

        Dim url As String
        Dim text As String
        Dim completedlink As String
        url = txturl.Text
        text = txttext.Text
        ' The fields are inserted verbatim, so url "a.com" and text "Home" give <a
        ' href="a.com">Home</a>, and empty fields give <a href="""></a>.
        completedlink = "<a href=""" & url & """>" & text & "</a>"
        txtlink.Text = completedlink

    End Sub

    ''' <summary>
    ''' Selecting everything and taking focus when the pointer arrives means a copy command takes
    ''' the whole anchor with no manual selection.
    ''' </summary>
    Private Sub txtlink_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtlink.MouseEnter
        txtlink.SelectAll()
        txtlink.Focus()
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        OpenAddress("http://www.samplestudio.example")
    End Sub

    Private Sub LinkLabel2_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        OpenAddress("mailto:support@samplestudio.example")
    End Sub

    ''' <summary>
    ''' Tries the shell start first; only a Win32Exception switches to xdg-open, and any other
    ''' exception reaches the calling click handler.
    ''' </summary>
    Private Sub OpenAddress(ByVal address As String)
        Try
            System.Diagnostics.Process.Start(address)
        Catch ex As System.ComponentModel.Win32Exception
            ' Mono's shell-execute fails on addresses, so the desktop's opener takes them instead.
            System.Diagnostics.Process.Start("xdg-open", address)
        End Try
    End Sub

    Private Sub btngetlinksfile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btngetlinksfile.Click

        Dim sw As IO.StreamWriter = Nothing
        Dim filename As String
        Dim sr As IO.StreamReader
        Dim rowstring As String
        Dim splitrowstring() As String
        Dim CURLINK As String
        Dim url As String = ""
        Dim text As String = ""
        Dim writecontent As String
        Dim ctr As Integer
        ' Both outputs are cleared before the dialog opens, so cancelling leaves them empty rather
        ' than showing the previous run.
        txtlinks.Text = ""
        txtlinksfilename.Text = ""
        ctr = 0
        OpenFileDialog1.InitialDirectory = Environment.CurrentDirectory
        ' Nothing is read or written unless the user confirms a file.
        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            txtlinksfilename.Text = OpenFileDialog1.FileName
            filename = OpenFileDialog1.FileName
            ' The reader opens outside the Try, so if the chosen file cannot be opened, the
            ' Finally block does not run and no output file is touched.
            sr = New IO.StreamReader(filename)
            Try
                ' Opening the writer creates or empties createdlinks.html in the current folder only once
                ' the chosen file is open, so a cancelled dialog or an unreadable file leaves the page as it was.
                sw = New IO.StreamWriter("createdlinks.html")
                ' Every line produces one anchor, blank lines included: an empty line splits into
                ' one empty field and gives an anchor with an empty address and empty text.
                Do Until sr.EndOfStream
                    rowstring = sr.ReadLine()
                    ' The line splits at its first comma only, so "x.com,Hello, world" gives the text
                    ' "Hello, world".
                    splitrowstring = rowstring.Split(New String() {","}, 2, StringSplitOptions.None)
                    ' Reset for each row so the first field is always taken as the address, and a line
                    ' without a comma gets no text.
                    ctr = 0
                    text = ""
                    For Each s As String In splitrowstring
                        Select Case ctr
                            Case 0
                                url = s
                            Case 1
                                text = s
                        End Select

                        ctr = ctr + 1
                    Next
                    ' The page copy ends in <br/> so each link shows on its own line in a browser,
                    ' while the on-screen copy ends in a newline; "a.com,Home" writes <a
                    ' href="a.com">Home</a><br/>.
                    writecontent = "<a href=""" & url & """>" & text & "</a>" & "<br/>"
                    CURLINK = "<a href=""" & url & """>" & text & "</a>" & Environment.NewLine
                    ' Each row rebuilds the whole box text, so the display grows in file order.
                    txtlinks.Text = txtlinks.Text & CURLINK
                    sw.WriteLine(writecontent)
                Loop
            Finally
                ' Closing the writer flushes the buffered lines to the page, also when reading fails.
                If sw IsNot Nothing Then sw.Close()
                sr.Close()
            End Try
            sw = Nothing
            sr = Nothing
            splitrowstring = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Gives the bulk output box the same select-and-focus behaviour as txtlink, so all created
    ''' anchors are copied together.
    ''' </summary>
    Private Sub txtlinks_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtlinks.MouseEnter
        txtlinks.SelectAll()
        txtlinks.Focus()
    End Sub
End Class
