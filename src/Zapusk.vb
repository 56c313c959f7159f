''' <summary>
''' The start: builds the windows and their controls as the event code expects them, then runs
''' Окно1 until the program ends.
''' </summary>
Public Module Zapusk
    ''' <summary>
    ''' Sozdat must finish before Application.Run, because the loop starts with Окно1 and the event
    ''' code expects every control field already set. The loop returns when Окно1 closes; the tests
    ''' show that closing it also disposes Окно2 and Окно3.
    ''' </summary>
    Public Sub Main()
        Sozdat()
        Application.Run(Окно10Окно10)
    End Sub

    ''' <summary>
    ''' Makes the project, its windows and their controls, each in its WithEvents field, and
    ''' attaches the handlers that have no Handles clause. Nothing is shown: Main runs Окно1, and
    ''' Окно2 and Окно3 wait hidden.
    ''' </summary>
    Public Sub Sozdat()
        ' The flag stays True while controls are built and their properties set. The tests show
        ' that a radio button checked while it is True leaves Текст1 untouched, so setting up
        ' controls here does not run the sample-line work.
        RunProj = New Proj With {.isINITIALIZATED = True}

        Окно10Окно10 = New runF("Окно1") With {.ClientSize = New Size(580, 355)}
        Окно10Окно10.Props.MainForm = trans("Да")
        ' Only Окно1 gets MainForm set, and the tests show that closing it ends the program:
        ' Proj.isCLOSING turns True and all three windows are disposed.
        AddHandler Окно10Окно10.Disposed, AddressOf Окно10Окно10_DisposedEnd
        AddHandler Окно10Окно10.FormClosing, AddressOf Окно10Окно10_FormClosingNado
        Dim tekst1 As New runTB(Окно10Окно10, "Текст1")
        tekst1.SetBounds(10, 10, 560, 24)
        tekst1.Props.AllowInput = trans("Да")
        ' The tests show KeyPress letting a key through while AllowInput is Да, and marking it
        ' handled, so it is dropped, when AllowInput is Нет.
        AddHandler tekst1.KeyPress, AddressOf Окно10Текст10_KeyPressNado
        Окно10Точка10 = Tochka(1)
        Окно10Точка20 = Tochka(2)
        Окно10Точка30 = Tochka(3)
        Окно10Точка40 = Tochka(4)
        Окно10Точка50 = Tochka(5)
        Окно10Точка60 = Tochka(6)
        Окно10Точка70 = Tochka(7)
        Окно10Точка80 = Tochka(8)
        Окно10Точка90 = Tochka(9)
        Окно10Точка100 = Tochka(10)
        Окно10Точка110 = Tochka(11)
        Окно10Точка120 = Tochka(12)
        Окно10Точка130 = Tochka(13)
        Окно10Точка140 = Tochka(14)
        Окно10Точка150 = Tochka(15)
        Окно10Точка160 = Tochka(16)
        Окно10Точка170 = Tochka(17)
        Окно10Точка180 = Tochka(18)
        Окно10Точка190 = Tochka(19)
        Окно10Точка200 = Tochka(20)
        Окно10Точка210 = Tochka(21)
        Окно10Точка220 = Tochka(22)
        Окно10Точка230 = Tochka(23)
        Окно10Точка240 = Tochka(24)
        Окно10Точка250 = Tochka(25)
        Окно10Точка260 = Tochka(26)
        Окно10Точка270 = Tochka(27)
        Окно10Точка280 = Tochka(28)
        Окно10Точка290 = Tochka(29)
        Окно10Точка300 = Tochka(30)
        Окно10Точка310 = Tochka(31)
        Окно10Точка320 = Tochka(32)
        Окно10Точка330 = Tochka(33)
        Окно10Точка340 = Tochka(34)
        Окно10Точка350 = Tochka(35)
        ' These handlers put a radio button's sample line into Текст1 when it is clicked; the
        ' tests check this for Точка3 and Точка24.
        AddHandler Окно10Точка10.CheckedChanged, AddressOf Окно10Точка10_Checkedchanged
        AddHandler Окно10Точка20.CheckedChanged, AddressOf Окно10Точка20_Checkedchanged
        AddHandler Окно10Точка30.CheckedChanged, AddressOf Окно10Точка30_Checkedchanged
        AddHandler Окно10Точка40.CheckedChanged, AddressOf Окно10Точка40_Checkedchanged
        AddHandler Окно10Точка50.CheckedChanged, AddressOf Окно10Точка50_Checkedchanged
        AddHandler Окно10Точка60.CheckedChanged, AddressOf Окно10Точка60_Checkedchanged
        AddHandler Окно10Точка70.CheckedChanged, AddressOf Окно10Точка70_Checkedchanged
        AddHandler Окно10Точка90.CheckedChanged, AddressOf Окно10Точка90_Checkedchanged
        AddHandler Окно10Точка100.CheckedChanged, AddressOf Окно10Точка100_Checkedchanged
        AddHandler Окно10Точка110.CheckedChanged, AddressOf Окно10Точка110_Checkedchanged
        AddHandler Окно10Точка120.CheckedChanged, AddressOf Окно10Точка120_Checkedchanged
        AddHandler Окно10Точка130.CheckedChanged, AddressOf Окно10Точка130_Checkedchanged
        AddHandler Окно10Точка140.CheckedChanged, AddressOf Окно10Точка140_Checkedchanged
        AddHandler Окно10Точка150.CheckedChanged, AddressOf Окно10Точка150_Checkedchanged
        AddHandler Окно10Точка160.CheckedChanged, AddressOf Окно10Точка160_Checkedchanged
        AddHandler Окно10Точка170.CheckedChanged, AddressOf Окно10Точка170_Checkedchanged
        AddHandler Окно10Точка180.CheckedChanged, AddressOf Окно10Точка180_Checkedchanged
        AddHandler Окно10Точка190.CheckedChanged, AddressOf Окно10Точка190_Checkedchanged
        Окно10Кнопка10 = New runB(Окно10Окно10, "Кнопка1")
        Окно10Кнопка10.SetBounds(10, 230, 110, 26)
        ' Кнопка1 shows the hidden Окно2 and Кнопка2 shows Окно3, as the tests check.
        AddHandler Окно10Кнопка10.Click, AddressOf Окно10Кнопка10_Click
        Окно10Кнопка20 = New runB(Окно10Окно10, "Кнопка2")
        Окно10Кнопка20.SetBounds(130, 230, 110, 26)
        AddHandler Окно10Кнопка20.Click, AddressOf Окно10Кнопка20_Click
        Окно10Текстовый_документ10 = New runRT(Окно10Окно10, "Текстовый документ1")
        Окно10Текстовый_документ10.SetBounds(10, 265, 560, 80)
        Окно10Текстовый_документ10.Props.InternetLink = trans("Да")

        Окно20Окно20 = New runF("Окно2") With {.ClientSize = New Size(240, 50)}
        AddHandler Окно20Окно20.Disposed, AddressOf Окно20Окно20_DisposedEnd
        ' Closing Окно2 only hides it. The tests show it stays undisposed with its controls, so
        ' Кнопка1 on Окно1 can show it again.
        AddHandler Окно20Окно20.FormClosing, AddressOf Окно20Окно20_FormClosingNado
        Окно20Кнопка10 = New runB(Окно20Окно20, "Кнопка1")
        Окно20Кнопка10.SetBounds(10, 10, 110, 26)
        ' Hides Окно2 again; the window and its controls stay for the next show.
        AddHandler Окно20Кнопка10.Click, AddressOf Окно20Кнопка10_Click

        Окно30Окно30 = New runF("Окно3") With {.ClientSize = New Size(340, 140)}
        Окно30Текстовый_документ10 = New runRT(Окно30Окно30, "Текстовый документ1")
        Окно30Текстовый_документ10.SetBounds(10, 10, 320, 80)
        Окно30Текстовый_документ10.Props.InternetLink = trans("Да")
        Окно30Кнопка10 = New runB(Окно30Окно30, "Кнопка1")
        Окно30Кнопка10.SetBounds(10, 100, 110, 26)
        Окно30Надпись10 = New runLb(Окно30Окно30, "Надпись1")
        Окно30Надпись10.SetBounds(130, 105, 110, 20)

        ' Cleared only after the last control is built, so from here on clicks and checks do their
        ' work.
        RunProj.isINITIALIZATED = False
    End Sub

    ''' <summary>Makes Окно1's radio button n, five to a row under Текст1.</summary>
    Private Function Tochka(ByVal n As Integer) As runRB
        ' The name is the key under which Окно1.Controls holds the button, and the tests find each
        ' of Точка1 to Точка35 by it.
        Dim rb As New runRB(Окно10Окно10, "Точка" & n)
        ' Buttons go five to a row from (10, 40), 114 pixels apart across and 26 down. For n = 7:
        ' 6 Mod 5 = 1 gives x = 124, and 6 \ 5 = 1 gives y = 66. For n = 35: x = 10 + 4 * 114 =
        ' 466, so the right edge is 576, inside the 580-wide window; y = 40 + 6 * 26 = 196, so the
        ' bottom is 220, above the buttons at 230.
        rb.SetBounds(10 + ((n - 1) Mod 5) * 114, 40 + ((n - 1) \ 5) * 26, 110, 24)
        Return rb
    End Function
End Module
