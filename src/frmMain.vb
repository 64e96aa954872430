''' <summary>
''' Holds a two-pane text tool: a file is loaded into the left rich text box, converted into HTML
''' character entities in the right box, and the right box is saved as plain text. convertToHtml
''' does the conversion as an ordered chain of replacements. It escapes ampersands first, then maps
''' single characters to named entities, and escapes straight quotes only outside tags. The two
''' boxes are the shared state: conversion reads rtfLeft.Text and overwrites rtfRight.Text. Each
''' pane has its own edit-menu handlers and its own position label, which posLeftCursor and
''' posRightCursor refresh after key and mouse releases.
''' </summary>
Public Class frmMain
    Dim ver As String = "v1.1"
    ''' <summary>
    ''' Returns Object, since no As clause is given; the caller assigns the result to a Text
    ''' property. Example: "Café &amp; Co" comes back as "Caf&amp;eacute; &amp;amp; Co". The
    ''' ampersand is handled by the first step and the accented letter by a later one. Characters
    ''' not listed below pass through unchanged.
    ''' </summary>
    Public Function convertToHtml(ByVal testo1 As String)

        ' Ampersands must be escaped before any entity is written. If this ran later, the "&" of
        ' every inserted entity would become "&amp;", so "é" would come out as "&amp;eacute;".
        ' Running text that already holds entities through again escapes their ampersands a second
        ' time.
        testo1 = testo1.Replace("&", "&amp;")
        ' Chr turns each code into a character through the system's current ANSI code page, so the
        ' character a step matches depends on that code page. Every step below inserts an entity
        ' made of ASCII letters, "&" and ";", and none of them replaces "&". An entity inserted
        ' early is therefore left alone by the steps after it.
        testo1 = testo1.Replace(Chr(128), "&euro;") '  = &euro;     
        testo1 = testo1.Replace(Chr(162), "&cent;") '¢ = &cent;     
        testo1 = testo1.Replace(Chr(169), "&copy;")  '© = &copy;     
        testo1 = testo1.Replace("÷", "&divide;")  '÷ = &divide;     
        testo1 = testo1.Replace(Chr(181), "&micro;") 'µ = &micro;    
        testo1 = testo1.Replace(Chr(182), "&para;") '¶ = &para;     
        testo1 = testo1.Replace(Chr(183), "&middot;") '· = &middot;    
        testo1 = testo1.Replace(Chr(177), "&plusmn;")  '± = &plusmn;    
        testo1 = testo1.Replace(Chr(163), "&pound;")  '£ = &pound;     
        testo1 = testo1.Replace(Chr(174), "&reg;")  '® = &reg;     
        testo1 = testo1.Replace(Chr(167), "&sect;")  '§ = &sect;     
        testo1 = testo1.Replace(Chr(153), "&trade;")   ' = &trade;     
        testo1 = testo1.Replace(Chr(165), "&yen;")  '¥ = &yen;
        testo1 = testo1.Replace(Chr(187), "&raquo;") '» = &raquo;
        testo1 = testo1.Replace(Chr(188), "&frac14;") '¼ = &frac14;    
        testo1 = testo1.Replace(Chr(189), "&frac12;") '½ = &frac12;    
        testo1 = testo1.Replace(Chr(190), "&frac34;") '¾ = &frac34;    
        testo1 = testo1.Replace(Chr(150), "&ndash;") ' = &ndash;     
        testo1 = testo1.Replace(Chr(151), "&mdash;") ' = &mdash;     
        testo1 = testo1.Replace(Chr(161), "&iexcl;") '¡ = &iexcl;     
        testo1 = testo1.Replace(Chr(191), "&iquest;")  '¿ = &iquest;  
        ' Straight double quotes are escaped in the text only; those around attribute values inside
        ' HTML tags of the loaded page stay, so the markup still works.
        testo1 = Regex.Replace(testo1, "<[^>]*>|""", Function(m) If(m.Value = Chr(34), "&quot;", m.Value))   '" = &quot;     
        ' From here on plain Replace is used again, so these curly quotes are converted inside
        ' tags as well as in the text.
        testo1 = testo1.Replace(Chr(147), "&ldquo;") '" = &ldquo;  
        testo1 = testo1.Replace(Chr(148), "&rdquo;") '" = &rdquo;
        testo1 = testo1.Replace(Chr(145), "&lsquo;") ' = &lsquo;     
        testo1 = testo1.Replace(Chr(146), "&rsquo;") ' = &rsquo;     
        testo1 = testo1.Replace(Chr(171), "&laquo;") '« = &laquo;     
        testo1 = testo1.Replace(Chr(187), "&raquo;") '» = &raquo;     

        ' Lower- and upper-case letters are separate steps because Replace compares characters
        ' exactly; each pair maps to entity names that differ only in case.
        testo1 = testo1.Replace(Chr(225), "&aacute;") 'á = &aacute;     
        testo1 = testo1.Replace(Chr(193), "&Aacute;") 'Á = &Aacute;     
        testo1 = testo1.Replace(Chr(224), "&agrave;") 'à = &agrave;     
        testo1 = testo1.Replace(Chr(192), "&Agrave;") 'À = &Agrave;     
        testo1 = testo1.Replace(Chr(226), "&acirc;") 'â = &acirc;     
        testo1 = testo1.Replace(Chr(194), "&Acirc;") 'Â = &Acirc;     
        testo1 = testo1.Replace(Chr(229), "&aring;") 'å = &aring;     
        testo1 = testo1.Replace(Chr(197), "&Aring;") 'Å = &Aring;     
        testo1 = testo1.Replace(Chr(227), "&atilde;") 'ã = &atilde;     
        testo1 = testo1.Replace(Chr(195), "&Atilde;") 'Ã = &Atilde;     
        testo1 = testo1.Replace(Chr(228), "&auml;") 'ä = &auml;     
        testo1 = testo1.Replace(Chr(196), "&Auml;") 'Ä = &Auml;     
        testo1 = testo1.Replace(Chr(230), "&aelig;") 'æ = &aelig;     
        testo1 = testo1.Replace(Chr(198), "&AElig;") 'Æ = &AElig;     
        testo1 = testo1.Replace(Chr(231), "&ccedil;") 'ç = &ccedil;     
        testo1 = testo1.Replace(Chr(199), "&Ccedil;") 'Ç = &Ccedil;     
        testo1 = testo1.Replace(Chr(233), "&eacute;") 'é = &eacute;     
        testo1 = testo1.Replace(Chr(201), "&Eacute;") 'É = &Eacute;     
        testo1 = testo1.Replace(Chr(232), "&egrave;") 'è = &egrave;     
        testo1 = testo1.Replace(Chr(200), "&Egrave;") 'È = &Egrave;     
        testo1 = testo1.Replace(Chr(234), "&ecirc;") 'ê = &ecirc;     
        testo1 = testo1.Replace(Chr(202), "&Ecirc;") 'Ê = &Ecirc;     
        testo1 = testo1.Replace(Chr(235), "&euml;") 'ë = &euml;     
        testo1 = testo1.Replace(Chr(203), "&Euml;") 'Ë = &Euml;     
        testo1 = testo1.Replace(Chr(237), "&iacute;") 'í = &iacute;     
        testo1 = testo1.Replace(Chr(205), "&Iacute;") 'Í = &Iacute;     
        testo1 = testo1.Replace(Chr(236), "&igrave;") 'ì = &igrave;     
        testo1 = testo1.Replace(Chr(204), "&Igrave;") 'Ì = &Igrave;     
        testo1 = testo1.Replace(Chr(238), "&icirc;") 'î = &icirc;     
        testo1 = testo1.Replace(Chr(206), "&Icirc;") 'Î = &Icirc;     
        testo1 = testo1.Replace(Chr(239), "&iuml;") 'ï = &iuml;     
        testo1 = testo1.Replace(Chr(207), "&Iuml;") 'Ï = &Iuml;     
        testo1 = testo1.Replace(Chr(241), "&ntilde;") 'ñ = &ntilde;     
        testo1 = testo1.Replace(Chr(209), "&Ntilde;") 'Ñ = &Ntilde;     
        testo1 = testo1.Replace(Chr(243), "&oacute;") 'ó = &oacute;     
        testo1 = testo1.Replace(Chr(211), "&Oacute;") 'Ó = &Oacute;     
        testo1 = testo1.Replace(Chr(242), "&ograve;") 'ò = &ograve;     
        testo1 = testo1.Replace(Chr(210), "&Ograve;") 'Ò = &Ograve;     
        testo1 = testo1.Replace(Chr(244), "&ocirc;") 'ô = &ocirc;     
        testo1 = testo1.Replace(Chr(212), "&Ocirc;") 'Ô = &Ocirc;     
        testo1 = testo1.Replace(Chr(248), "&oslash;") 'ø = &oslash;     
        testo1 = testo1.Replace(Chr(216), "&Oslash;") 'Ø = &Oslash;     
        testo1 = testo1.Replace(Chr(245), "&otilde;") 'õ = &otilde;     
        testo1 = testo1.Replace(Chr(213), "&Otilde;") 'Õ = &Otilde;     
        testo1 = testo1.Replace(Chr(246), "&ouml;") 'ö = &ouml;     
        testo1 = testo1.Replace(Chr(214), "&Ouml;") 'Ö = &Ouml;     
        testo1 = testo1.Replace(Chr(223), "&szlig;") 'ß = &szlig;     
        testo1 = testo1.Replace(Chr(250), "&uacute;") 'ú = &uacute;     
        testo1 = testo1.Replace(Chr(218), "&Uacute;") 'Ú = &Uacute;     
        testo1 = testo1.Replace(Chr(249), "&ugrave;") 'ù = &ugrave;     
        testo1 = testo1.Replace(Chr(217), "&Ugrave;") 'Ù = &Ugrave;     
        testo1 = testo1.Replace(Chr(251), "&ucirc;") 'û = &ucirc;     
        testo1 = testo1.Replace(Chr(219), "&Ucirc;") 'Û = &Ucirc;     
        testo1 = testo1.Replace(Chr(252), "&uuml;") 'ü = &uuml;     
        testo1 = testo1.Replace(Chr(220), "&Uuml;") 'Ü = &Uuml;     
        testo1 = testo1.Replace(Chr(255), "&yuml;") 'ÿ = &yuml;     


        Return testo1

    End Function
    Public Function convertToXHtml(ByVal testo1 As String)
        testo1 = testo1.Replace(Chr(187), "&raquo;")
        Return testo1

    End Function
    Public Function PosizioneCursore()

    End Function

    Public Function posLeftCursor()
        Dim inizioRiga As Integer
        Dim righe As Integer
        Dim riga As Integer
        Dim colonna As Integer

        'numero di righe del file
        righe = rtfLeft.GetLineFromCharIndex(rtfLeft.TextLength)

        'numero di riga del curosre
        riga = rtfLeft.GetLineFromCharIndex(rtfLeft.SelectionStart)
        inizioRiga = rtfLeft.GetFirstCharIndexFromLine(riga)
        'numero caretteri
        colonna = rtfLeft.SelectionStart - inizioRiga

        Dim resultTxt As String
        resultTxt = String.Format("Position: line {0}/{1}, Char{2}", _
                                  riga + 1, righe + 1, colonna + 1)

        Me.lblLPosition.Text = resultTxt


    End Function

    ''' <summary>
    ''' Same computation as posLeftCursor, applied to rtfRight and lblRPosition; the two must be
    ''' changed together to keep the labels consistent.
    ''' </summary>
    Public Function posRightCursor()
        Dim inizioRiga As Integer
        Dim righe As Integer
        Dim riga As Integer
        Dim colonna As Integer

        'numero di righe del file
        righe = rtfRight.GetLineFromCharIndex(rtfRight.TextLength)

        'numero di riga del curosre
        riga = rtfRight.GetLineFromCharIndex(rtfRight.SelectionStart)
        inizioRiga = rtfRight.GetFirstCharIndexFromLine(riga)
        'numero caretteri
        colonna = rtfRight.SelectionStart - inizioRiga

        Dim resultTxt As String
        resultTxt = String.Format("Position: line {0}/{1}, Char{2}", _
                                  riga + 1, righe + 1, colonna + 1)

        Me.lblRPosition.Text = resultTxt

    End Function


    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click

        ' An empty left box stops here with a message, so rtfRight keeps whatever it already
        ' holds.
        If rtfLeft.Text = "" Then
            MsgBox("No text to covert!")
            Exit Sub
        End If


        ' Replaces the whole right box, so any edits made there earlier are lost. The right
        ' position label is not refreshed until the next key or mouse release in that box.
        rtfRight.Text = convertToHtml(rtfLeft.Text)

    End Sub

    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click


        Try
            ' "All files" is listed first, so it is the filter shown unless FilterIndex is changed
            ' elsewhere.
            oDialog1.Filter = "All files (*.*)|*.*|Text file (*.txt)|*.txt|HTML file (*.html)|*.html|PHP file (*.php)|*.php|ASP file (*.asp)|*.asp"
            If (oDialog1.ShowDialog() = Windows.Forms.DialogResult.OK) Then
                ' PlainText loading replaces the whole left box. lblLPosition keeps its old value
                ' until the next key or mouse release in rtfLeft.
                rtfLeft.LoadFile(oDialog1.FileName, RichTextBoxStreamType.PlainText)
            End If
        Catch ex As Exception
            ' Any exception from the dialog or the load, such as a locked or unreadable file, ends
            ' here with the same message; ex is not shown.
            MsgBox("Wrong file", MsgBoxStyle.Critical)
        End Try

    End Sub

    Private Sub ToolStripButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton4.Click

        Try
            sDialog1.Filter = "All files (*.*)|*.*|Text file (*.txt)|*.txt|HTML file (*.html)|*.html|PHP file (*.php)|*.php|ASP file (*.asp)|*.asp"
            If (sDialog1.ShowDialog() = Windows.Forms.DialogResult.OK) Then
                ' Saves the converted right pane, not the source text in the left pane.
                rtfRight.SaveFile(sDialog1.FileName, RichTextBoxStreamType.PlainText)
            End If
        Catch ex As Exception
            MsgBox("Wrong file", MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub ToolStripButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' These six edit handlers act on rtfLeft; the numbered copies further down act on rtfRight.
    ''' </summary>
    Private Sub CutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CutToolStripMenuItem.Click
        rtfLeft.Cut()
    End Sub

    Private Sub CopyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyToolStripMenuItem.Click
        rtfLeft.Copy()
    End Sub

    Private Sub PasteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PasteToolStripMenuItem.Click
        rtfLeft.Paste()
    End Sub

    Private Sub SelectAllToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectAllToolStripMenuItem.Click
        rtfLeft.SelectAll()
    End Sub

    Private Sub UndoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UndoToolStripMenuItem.Click
        rtfLeft.Undo()
    End Sub

    Private Sub RedoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RedoToolStripMenuItem.Click
        rtfLeft.Redo()
    End Sub

    ''' <summary>
    ''' KeyUp and MouseUp fire after the control has moved the caret, so the label shows the
    ''' position after this key or click.
    ''' </summary>
    Private Sub rtfLeft_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles rtfLeft.KeyUp
        posLeftCursor()

    End Sub

    Private Sub rtfLeft_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles rtfLeft.MouseUp
        posLeftCursor()
    End Sub

    Private Sub rtfLeft_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rtfLeft.TextChanged
    End Sub

    ''' <summary>
    ''' Right-pane counterparts of the rtfLeft handlers; they refresh lblRPosition through
    ''' posRightCursor.
    ''' </summary>
    Private Sub rtfRight_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles rtfRight.KeyUp
        posRightCursor()
    End Sub

    Private Sub rtfRight_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles rtfRight.MouseUp
        posRightCursor()
    End Sub

    Private Sub rtfRight_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rtfRight.TextChanged
    End Sub

    Private Sub ToolStripButton6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    Private Sub ToolStripStatusLabel1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripStatusLabel1.Click
        ' Passes a fixed web address to Process.Start so the shell opens it; nothing here catches
        ' a failure to launch it.
        System.Diagnostics.Process.Start("http://www.samplestudio.example")
    End Sub

    Private Sub CutToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CutToolStripMenuItem1.Click
        rtfRight.Cut()
    End Sub

    Private Sub CopyToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyToolStripMenuItem4.Click
        rtfRight.Copy()
    End Sub

    Private Sub PasteToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PasteToolStripMenuItem4.Click
        rtfRight.Paste()
    End Sub

    Private Sub SelectAllToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectAllToolStripMenuItem1.Click
        rtfRight.SelectAll()
    End Sub

    Private Sub UndoToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UndoToolStripMenuItem1.Click
        rtfRight.Undo()
    End Sub

    Private Sub RedoToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RedoToolStripMenuItem1.Click
        rtfRight.Redo()
    End Sub

    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.ToolStripButton5.Visible = False
    End Sub

    Private Sub ToolStripButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton5.Click

    End Sub

    Private Sub InfoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InfoToolStripMenuItem.Click
        ' Uses the form's default instance and shows it modelessly, so the main window stays
        ' usable while it is open.
        frmAbout.Show()
    End Sub

    Private Sub VelbeRexDesignOnlineToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VelbeRexDesignOnlineToolStripMenuItem.Click
        System.Diagnostics.Process.Start("http://www.samplestudio.example")
    End Sub

    ''' <summary>
    ''' The only handler in this class wired to ToolStripButton3.Click; it closes the main form.
    ''' </summary>
    Private Sub ToolStripButton3_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton3.Click
        Me.Close()
    End Sub
End Class
