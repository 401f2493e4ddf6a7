' Each test shows a Form1 in a new working folder that holds a copy of the sample quiz.
Public Class Form1Tests
    Implements IDisposable

    ''' <summary>
    ''' A random name under the temp folder gives each test its own working folder, so files changed
    ''' by one test never reach another.
    ''' </summary>
    Private ReadOnly mapa As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
    Private ReadOnly poruke As New List(Of String)
    ''' <summary>
    ''' A Windows Forms timer ticks only while messages are pumped, so it still fires inside a
    ''' message box's modal loop and lets PerformClick return.
    ''' </summary>
    Private ReadOnly zatvarac As New Timer With {.Interval = 100}
    Private f As Form1

    Public Sub New()
        My.Computer.FileSystem.CopyDirectory(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "resursi"), Path.Combine(mapa, "resursi"))
        Directory.SetCurrentDirectory(mapa)
    End Sub

    ' Sets line n (counted from 0) of re.qnm.
    Private Sub Postavi(n As Integer, vrijednost As String)
        ' The tests call this before Pokreni, so the form is created with the edited re.qnm
        ' already in place.
        Dim re = File.ReadAllLines("resursi/re.qnm")
        re(n) = vrijednost
        File.WriteAllLines("resursi/re.qnm", re)
    End Sub

    ' Shows the form; a timer of the test's own closes every message box and keeps its text.
    Private Sub Pokreni()
        AddHandler zatvarac.Tick, Sub()
                                      ' ToList takes a snapshot first, because closing a form
                                      ' changes Application.OpenForms while it is being
                                      ' enumerated.
                                      For Each m As Form In Application.OpenForms.Cast(Of Form).ToList()
                                          If m IsNot f Then
                                              ' Reads the private msgbox_text field by reflection,
                                              ' so poruke holds each message box's text in the
                                              ' order the boxes were shown.
                                              poruke.Add(m.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(m))
                                              m.Close()
                                          End If
                                      Next
                                  End Sub
        zatvarac.Start()
        f = New Form1
        f.Show()
    End Sub

    Private Sub Odgovori(odgovor As RadioButton)
        odgovor.Checked = True
        ' PerformClick runs the click handler synchronously, so the asserts after Odgovori see the
        ' updated form.
        f.Button1.PerformClick()
    End Sub

    Private Sub Cekaj(uvjet As Func(Of Boolean))
        Dim sat = Diagnostics.Stopwatch.StartNew()
        ' The 15-second cap stops a condition that never comes true from hanging the run; the
        ' test's own asserts then fail.
        Do Until uvjet() OrElse sat.Elapsed.TotalSeconds > 15
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        zatvarac.Dispose()
        If f IsNot Nothing Then f.Dispose()
        ' Moving out of mapa first is needed, because Windows will not delete a folder that is the
        ' process's current directory.
        Directory.SetCurrentDirectory(Path.GetTempPath())
        Directory.Delete(mapa, True)
    End Sub

    <Fact>
    Public Sub Start_shows_first_question()
        Pokreni()
        Assert.Equal("Kviz opceg znanja", f.Text)
        Assert.Equal(Drawing.Color.FromArgb(255, 255, 224).ToArgb(), f.pitanje.BackColor.ToArgb())
        Assert.Equal(Drawing.Color.FromArgb(0, 0, 128).ToArgb(), f.aa.ForeColor.ToArgb())
        Assert.Equal("Koji je glavni grad Hrvatske?", f.pitanje.Text)
        Assert.Equal({"Split", "Zagreb", "Rijeka", "Osijek"}, {f.aa.Text, f.bb.Text, f.cc.Text, f.dd.Text})
        Assert.Equal("1/3", f.tr.Text)
        Assert.True(f.vrijeme.Enabled)
    End Sub

    <Fact>
    Public Sub Answer_right_then_wrong_as_percent()
        Pokreni()
        Odgovori(f.bb)
        Assert.Equal("tocno", f.t.Text)
        Assert.Equal("100 %", f.toc.Text)
        Assert.Equal("2/3", f.tr.Text)
        Assert.Equal("Koliko je 7 x 8?", f.pitanje.Text)
        Assert.Equal("56", f.aa.Text)
        Assert.False(f.bb.Checked)
        Odgovori(f.bb)
        Assert.Equal("krivo", f.t.Text)
        Assert.Equal("50 %", f.toc.Text)
    End Sub

    <Fact>
    Public Sub Answer_as_fraction_with_d_right_when_answer_file_is_missing()
        Postavi(1, "False")
        File.Delete("resursi/o0t.qni")
        Pokreni()
        Odgovori(f.dd)
        Assert.Equal("tocno", f.t.Text)
        Assert.Equal("1/1", f.toc.Text)
    End Sub

    <Fact>
    Public Sub No_answer_chosen_counts_nothing()
        Pokreni()
        f.Button1.PerformClick()
        ' Exactly one message is expected, and the counter must stay at 1/3.
        Assert.Equal({"Morate odabrati neki odgovor !"}, poruke)
        Assert.Equal("1/3", f.tr.Text)
        Assert.False(f.t.Visible)
    End Sub

    <Fact>
    Public Sub Results_as_percent_all_right()
        Pokreni()
        Odgovori(f.bb)
        Odgovori(f.aa)
        Odgovori(f.dd)
        Assert.True(f.ploca.Visible)
        Assert.False(f.vrijeme.Enabled)
        Assert.Equal("100 %", f.r_rezultat.Text)
        Assert.Equal("Odlicno, sve tocno!", f.r_poruka.Text)
        Assert.Equal(Drawing.Color.FromArgb(0, 128, 0).ToArgb(), f.r_poruka.ForeColor.ToArgb())
        ' The answers are given at once, so the elapsed time rounds to 0 seconds.
        Assert.Equal("0 sekundi", f.r_vrijeme.Text)
    End Sub

    <Fact>
    Public Sub Results_as_fraction_with_band_and_bad_colour()
        Postavi(2, "False")
        Pokreni()
        Odgovori(f.aa)
        Odgovori(f.aa)
        Odgovori(f.aa)
        Assert.Equal("1/3", f.r_rezultat.Text)
        Assert.Equal("Nedovoljno.", f.r_poruka.Text)
        Assert.Equal(Drawing.Color.FromArgb(192, 0, 0).ToArgb(), f.r_poruka.ForeColor.ToArgb())
    End Sub

    <Fact>
    Public Sub Results_over_99_and_under_100_percent_show_fifth_band()
        ' The test writes 101 questions (0 to 100), each with four answer files holding their own
        ' letter, and deletes every o*t.qni file.
        Postavi(16, "101")
        Postavi(17, "0")
        For Each o In Directory.GetFiles("resursi", "o*t.qni")
            File.Delete(o)
        Next
        For n = 0 To 100
            For Each slovo In "abcd"
                File.WriteAllText("resursi/" & n & slovo & ".qni", slovo)
            Next
        Next
        ' The question file gets 101 lines, "1" to "101", joined with CRLF.
        File.WriteAllText("resursi/pitanja.qni", String.Join(vbCrLf, Enumerable.Range(1, 101)))
        Pokreni()
        ' One wrong answer and then 100 right ones give 100/101 = 99.0099 %, which starts with
        ' "99" but is under 100.
        Odgovori(f.aa)
        For n = 1 To 100
            Odgovori(f.dd)
        Next
        Assert.True(f.ploca.Visible)
        Assert.StartsWith("99", f.r_rezultat.Text)
        Assert.Equal("Vrlo dobro!", f.r_poruka.Text)
    End Sub

    <Fact>
    Public Sub Time_limit_shows_message_then_results()
        Postavi(17, "1")
        Pokreni()
        ' Waits while pumping messages until the time limit hides the questions and shows ploca.
        Cekaj(Function() f.ploca.Visible)
        Assert.Equal({"Vrijeme je isteklo!"}, poruke)
        Assert.True(f.ploca.Visible)
        Assert.Equal("1 sekundi", f.r_vrijeme.Text)
    End Sub
End Class
