''' <summary>
''' A timed multiple-choice quiz form. On load it starts the timer and calls UCHITAJ_INFORMACIJE
''' before primjeni_informacije, because the colours applied come from the settings read first. It
''' then loads the question lines and the four answer texts and the correct option for the current
''' question. Button1_Click scores the checked option, then loads the next question or calls fi once
''' every question is answered. vrijeme_Tick counts ticks and also calls fi at the limit, so fi is
''' the single place where the result panel ploca is filled and shown.
''' </summary>
Public Class Form1
    Dim stanje As Boolean = False
    Dim rezultat As Boolean = False
    ''' <summary>
    ''' Slots 0 to 5 hold the six reaction texts read from the settings file, in the score-band
    ''' order that fi uses.
    ''' </summary>
    Dim reacts(6) As String
    ''' <summary>
    ''' Slots 0 to 5 hold the colours read from the settings file: 0 and 1 are the low and high
    ''' score colours, 2 is the answer text, 3 is the question text, 4 is the group box text and 5
    ''' is the background.
    ''' </summary>
    Dim boje(6) As Drawing.Color
    Dim naziv As String = ""
    Dim broj_pitanja As Integer = 0
    ''' <summary>
    ''' Number of timer ticks allowed before the quiz is ended by vrijeme_Tick.
    ''' </summary>
    Dim ogran As Integer = 0
    Dim poruka As String = ""
    Dim pitanja() As String
    Friend WithEvents tfa As New System.Windows.Forms.TextBox

    Public Sub odznaci_sve()
        aa.Checked = False
        bb.Checked = False
        cc.Checked = False
        dd.Checked = False
    End Sub


    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        vrijeme.Start()
        UCHITAJ_INFORMACIJE()
        primjeni_informacije()
        odznaci_sve()

        Me.Text = naziv

        ReDim pitanja(broj_pitanja)
        ' The file is loaded through a TextBox so that its Lines property splits it into one
        ' question per line.
        tfa.Text = My.Computer.FileSystem.ReadAllText("resursi\pitanja.qni")
        pitanja = tfa.Lines

        pitanje.Text = pitanja(trenutno_pitanje - 1)

        aa.Text = My.Computer.FileSystem.ReadAllText("resursi\" & (trenutno_pitanje - 1).ToString & "a.qni")
        bb.Text = My.Computer.FileSystem.ReadAllText("resursi\" & (trenutno_pitanje - 1).ToString & "b.qni")
        cc.Text = My.Computer.FileSystem.ReadAllText("resursi\" & (trenutno_pitanje - 1).ToString & "c.qni")
        dd.Text = My.Computer.FileSystem.ReadAllText("resursi\" & (trenutno_pitanje - 1).ToString & "d.qni")
        Try
            ' tocan holds the correct option number, from 1 (aa) to 4 (dd). If the file cannot be
            ' read, dd is treated as correct.
            tocan = My.Computer.FileSystem.ReadAllText("resursi\o" & (trenutno_pitanje - 1).ToString & "t.qni")
        Catch ex As Exception
            tocan = 4
        End Try

        tr.Text = "1/" & broj_pitanja.ToString

        odznaci_sve()
    End Sub
    Public Sub UCHITAJ_INFORMACIJE()
        Dim r, g, b, a As Integer
        Dim separator As Integer
        Dim cv As String

        Dim OGLEDAC As Microsoft.VisualBasic.FileIO.TextFieldParser
        OGLEDAC = My.Computer.FileSystem.OpenTextFieldParser("resursi/re.qnm")

        ' The first line of the settings file is skipped. Each flag below is set only when its
        ' line ends in "True".
        OGLEDAC.ReadLine()
        If OGLEDAC.ReadLine.EndsWith("True") Then stanje = True
        If OGLEDAC.ReadLine.EndsWith("True") Then rezultat = True
        For c As Integer = 0 To 5
            reacts(c) = OGLEDAC.ReadLine
        Next
        ' Each colour line is expected in the "Color [A=.., R=.., G=.., B=..]" text form. For
        ' "Color [A=255, R=10, G=20, B=30]", removing 9 characters leaves "255, R=10, ..." and the
        ' R index 5 minus 2 gives a = "255". Removing 7 characters leaves "10, G=20, ..." and
        ' cutting 2 before G gives r = "10". The last cut leaves "B=30]", and its middle gives b =
        ' "30".
        For i As Integer = 0 To 5
            cv = OGLEDAC.ReadLine
            cv = cv.Remove(0, 9)
            separator = cv.IndexOf("R") - 2
            a = cv.Remove(separator)
            cv = cv.Remove(0, separator + 4)

            separator = cv.IndexOf("G")
            r = cv.Remove(separator - 2)
            separator = cv.IndexOf("=")
            cv = cv.Remove(0, separator)

            separator = cv.IndexOf(",")
            g = cv.Substring(1, separator)

            separator = cv.IndexOf("B")
            cv = cv.Remove(0, separator)
            b = cv.Substring(2, cv.Length - 3)

            boje(i) = Drawing.Color.FromArgb(a, r, g, b)
        Next

        naziv = OGLEDAC.ReadLine

        broj_pitanja = OGLEDAC.ReadLine

        ogran = OGLEDAC.ReadLine

        poruka = OGLEDAC.ReadLine

        OGLEDAC.Close()
        OGLEDAC = Nothing
    End Sub
    Public Sub primjeni_informacije()
        Me.BackColor = boje(5)  '/okviri
        pitanje.BackColor = boje(5)
        pitanje.ForeColor = boje(3)
        aa.ForeColor = boje(2)
        bb.ForeColor = boje(2)
        cc.ForeColor = boje(2)
        dd.ForeColor = boje(2)
        GroupBox1.ForeColor = boje(4)
        Button1.BackColor = boje(5)
        Button1.ForeColor = boje(1)
    End Sub

    Dim trenutno_pitanje As Integer = 1
    Dim tocan As String = ""
    Dim tocnih As Integer = 0
    Dim sekunde As Integer = 0

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If aa.Checked = True Or bb.Checked = True Or cc.Checked = True Or dd.Checked = True Then
            t.Visible = True
            If aa.Checked = True Then
                If tocan = 1 Then
                    tocnih += 1
                    t.Text = "tocno"
                Else
                    t.Text = "krivo"
                End If
            End If
            If bb.Checked = True Then
                If tocan = 2 Then
                    tocnih += 1
                    t.Text = "tocno"
                Else
                    t.Text = "krivo"
                End If
            End If
            If cc.Checked = True Then
                If tocan = 3 Then
                    tocnih += 1
                    t.Text = "tocno"
                Else
                    t.Text = "krivo"
                End If
            End If
            If dd.Checked = True Then
                If tocan = 4 Then
                    tocnih += 1
                    t.Text = "tocno"
                Else
                    t.Text = "krivo"
                End If
            End If

            ' The counter advances before the end check, so trenutno_pitanje - 1 is the number of
            ' questions answered. With 5 questions, the fifth answer makes it 6, which calls fi.
            trenutno_pitanje += 1

            tr.Text = trenutno_pitanje.ToString() & "/" & broj_pitanja.ToString

            If trenutno_pitanje - 1 <> broj_pitanja Then
                pitanje.Text = pitanja(trenutno_pitanje - 1)

                aa.Text = My.Computer.FileSystem.ReadAllText("resursi\" & (trenutno_pitanje - 1).ToString & "a.qni")
                bb.Text = My.Computer.FileSystem.ReadAllText("resursi\" & (trenutno_pitanje - 1).ToString & "b.qni")
                cc.Text = My.Computer.FileSystem.ReadAllText("resursi\" & (trenutno_pitanje - 1).ToString & "c.qni")
                dd.Text = My.Computer.FileSystem.ReadAllText("resursi\" & (trenutno_pitanje - 1).ToString & "d.qni")
                Try
                    tocan = My.Computer.FileSystem.ReadAllText("resursi\o" & (trenutno_pitanje - 1).ToString & "t.qni")
                Catch ex As Exception
                    tocan = 4
                End Try
            Else
                fi()
            End If


            ' stanje selects the running score form: a count such as "2/3", or a percentage cut to
            ' 4 characters, so 2 of 3 gives "66.6 %" and 1 of 1 gives "100 %".
            Select Case stanje
                Case False
                    toc.Text = tocnih.ToString & "/" & (trenutno_pitanje - 1).ToString

                Case True
                    Dim ch = ((tocnih / (trenutno_pitanje - 1)) * 100).ToString
                    If ch.Length > 4 Then
                        toc.Text = ch.Substring(0, 4) & " %"
                    Else
                        toc.Text = ch & " %"
                    End If
            End Select
            odznaci_sve()
        Else
            MsgBox("Morate odabrati neki odgovor !", MsgBoxStyle.Information, naziv)
        End If
    End Sub

    Private Sub vrijeme_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles vrijeme.Tick
        sekunde += 1
        ' Counting starts from 0 and rises by 1 per tick, so the limit is reached only when ogran
        ' is 1 or more. fi stops the timer, so the limit fires once.
        If sekunde = ogran Then
            MsgBox(poruka)
            fi()
        End If
    End Sub

    ''' <summary>
    ''' Stops the timer and shows the final score. Unlike the running score, this score is measured
    ''' against broj_pitanja rather than against the questions answered.
    ''' </summary>
    Public Sub fi()
        vrijeme.Stop()

        Select Case rezultat
            Case False
                r_rezultat.Text = tocnih.ToString & "/" & broj_pitanja.ToString

            Case True
                Dim st = (tocnih / broj_pitanja * 100).ToString
                If st.Length > 4 Then
                    r_rezultat.Text = st.Substring(0, 4) & " %"
                Else
                    r_rezultat.Text = st & " %"
                End If
        End Select
        ' This text is replaced below by the reaction for whichever score band from 0 to 100
        ' matches.
        r_poruka.Text = poruka

        r_vrijeme.Text = sekunde.ToString & " sekundi"
        Dim postotak = tocnih / broj_pitanja * 100
        ' A score of exactly 50 matches neither case, so the label colours are left as they were.
        Select Case postotak
            Case Is > 50
                ploca.ForeColor = boje(1)
                r_poruka.ForeColor = boje(1)
            Case Is < 50
                ploca.ForeColor = boje(0)
                r_poruka.ForeColor = boje(0)
        End Select
        r_poruka.BackColor = boje(5)
        ' Score bands: up to 20 uses reacts(0), over 20 to 40 reacts(1), and so on; over 80 and
        ' under 100 uses reacts(4), and 100 reacts(5).
        If postotak <= 20 Then r_poruka.Text = reacts(0)
        If postotak > 20 And postotak <= 40 Then r_poruka.Text = reacts(1)
        If postotak > 40 And postotak <= 60 Then r_poruka.Text = reacts(2)
        If postotak > 60 And postotak <= 80 Then r_poruka.Text = reacts(3)
        If postotak > 80 And postotak < 100 Then r_poruka.Text = reacts(4)
        If postotak = 100 Then r_poruka.Text = reacts(5)

        ploca.Show()
    End Sub

    ''' <summary>
    ''' End terminates the whole application at once.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        End
    End Sub
End Class
