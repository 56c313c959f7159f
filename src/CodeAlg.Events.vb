' Handles the runtime events of several windows and their controls, all kept as module-level
' WithEvents fields typed runF, runRB and runB. Each radio button's CheckedChanged handler writes
' one fixed command template into the shared text box Окно1.Текст1, which it looks up by unique
' name through RunProj, so the box holds the template of whichever option changed last. Buttons
' show or hide other windows by unique name, and link clicks are passed on only when the document
' allows it. Form handlers share proj.isCLOSING: disposing or closing a main form ends the
' application, while closing any other form, with no shutdown under way, only hides it. Every
' Click and CheckedChanged handler returns at once while RunProj.isINITIALIZATED is True;
' otherwise it runs its action between creating a PropertysSobyt and calling Zavershit.
Partial Module CodeAlg


#Region "Окно2.Окно2"
    ''' <summary>
    ''' Window Окно2. Its Disposed and FormClosing handlers below have no Handles clause, so they
    ''' run only if attached with AddHandler.
    ''' </summary>
    Public WithEvents Окно20Окно20 As runF

    ''' <summary>
    ''' Disposing a window marked as the main form ends the whole application. Disposing any other
    ''' window leaves the application running.
    ''' </summary>
    Public Sub Окно20Окно20_DisposedEnd(ByVal sender As Object, ByVal e As System.EventArgs)
        If DaOrNet(Окно20Окно20.Props.MainForm) Then
            proj.isCLOSING = True
            Application.Exit()
        End If
    End Sub


    ''' <summary>
    ''' ForbidClose is checked first and cancels the close, whatever its reason. Otherwise a main
    ''' form, or any form while a shutdown is under way, is hidden and allowed to close. Any other
    ''' form cancels the close and only hides. Example: the user clicks the close box of Окно2 with
    ''' ForbidClose off, MainForm not yes and isCLOSING False, so Cancel becomes True and the window
    ''' just disappears.
    ''' </summary>
    Public Sub Окно20Окно20_FormClosingNado(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs)
        If DaOrNet(Окно20Окно20.Props.ForbidClose) = True Then
            e.Cancel = True
        Else
            ' MainForm is compared without regard to case against the translated word for yes,
            ' rather than through DaOrNet. Or evaluates both sides, so trans runs even when
            ' isCLOSING is already True.
            If UCase(Окно20Окно20.Props.MainForm) = UCase(trans("Да")) Or proj.isCLOSING Then
                Окно20Окно20.Hide()
                ' When Application.Exit itself raised this close, Exit is not called a second
                ' time. For a user or system close, this line starts the application exit.
                If e.CloseReason <> CloseReason.ApplicationExitCall Then Application.Exit()
            Else
                ' Because the close is cancelled, the window is hidden instead of disposed and can
                ' be shown again later.
                e.Cancel = True
                Окно20Окно20.Hide()
            End If
        End If
    End Sub

#End Region

#Region "Окно1.Окно1"
    ''' <summary>
    ''' Window Окно1, whose radio buttons, buttons and text box are handled below. Its form
    ''' handlers, like those of Окно2, have no Handles clause.
    ''' </summary>
    Public WithEvents Окно10Окно10 As runF

    ''' <summary>
    ''' Same main-form disposal rule as for Окно2, applied to Окно1.
    ''' </summary>
    Public Sub Окно10Окно10_DisposedEnd(ByVal sender As Object, ByVal e As EventArgs)
        If DaOrNet(Окно10Окно10.Props.MainForm) Then
            proj.isCLOSING = True
            Application.Exit()
        End If
    End Sub


    ''' <summary>
    ''' Same ForbidClose, main-form and isCLOSING decision as the Окно2 handler, applied to Окно1.
    ''' </summary>
    Public Sub Окно10Окно10_FormClosingNado(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs)
        If DaOrNet(Окно10Окно10.Props.ForbidClose) = True Then
            e.Cancel = True
        Else
            If UCase(Окно10Окно10.Props.MainForm) = UCase(trans("Да")) Or proj.isCLOSING Then
                Окно10Окно10.Hide()
                If e.CloseReason <> CloseReason.ApplicationExitCall Then Application.Exit()
            Else
                e.Cancel = True
                Окно10Окно10.Hide()
            End If
        End If
    End Sub

#End Region
#Region "Окно1.Точка3"
    ''' <summary>
    ''' Radio button fields of Окно1. The CheckedChanged handlers declared further down for these
    ''' fields carry no Handles clause, so they fire only when attached with AddHandler.
    ''' </summary>
    Public WithEvents Окно10Точка30 As runRB

#End Region
#Region "Окно1.Точка4"
    Public WithEvents Окно10Точка40 As runRB

#End Region
#Region "Окно1.Точка5"
    Public WithEvents Окно10Точка50 As runRB

#End Region
#Region "Окно1.Точка6"
    Public WithEvents Окно10Точка60 As runRB

#End Region
#Region "Окно1.Точка7"
    Public WithEvents Окно10Точка70 As runRB

#End Region
#Region "Окно1.Точка1"
    Public WithEvents Окно10Точка10 As runRB

#End Region
#Region "Окно1.Точка2"
    Public WithEvents Окно10Точка20 As runRB

#End Region

#Region "Разное.Текст1"
    ''' <summary>
    ''' When TextBoxAllow returns True, the key press is marked handled and the character never
    ''' reaches the text box; False lets it through. This handler does not check isINITIALIZATED.
    ''' </summary>
    Public Sub Окно10Текст10_KeyPressNado(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        e.Handled = TextBoxAllow(sender, e)
    End Sub
#End Region
#Region "Разное.Точка1"
#End Region
#Region "Разное.Точка2"
#End Region
#Region "Окно1.Точка9"
    Public WithEvents Окно10Точка90 As runRB

#End Region
#Region "Окно1.Точка10"
    Public WithEvents Окно10Точка100 As runRB

#End Region
#Region "Окно1.Точка11"
    Public WithEvents Окно10Точка110 As runRB

#End Region
#Region "Окно1.Кнопка1"
    ''' <summary>
    ''' Buttons of Окно1. Their Click handlers further down show Окно2 and Окно3.
    ''' </summary>
    Public WithEvents Окно10Кнопка10 As runB
#End Region
#Region "Окно1.Кнопка2"
    Public WithEvents Окно10Кнопка20 As runB

#End Region
#Region "Окно1.Точка12"
    Public WithEvents Окно10Точка120 As runRB

#End Region
#Region "Окно1.Точка13"
    Public WithEvents Окно10Точка130 As runRB

#End Region
#Region "Окно1.Точка14"
    Public WithEvents Окно10Точка140 As runRB

#End Region
#Region "Окно1.Точка15"
    Public WithEvents Окно10Точка150 As runRB

#End Region
#Region "Окно1.Точка16"
    Public WithEvents Окно10Точка160 As runRB

#End Region
#Region "Окно1.Точка17"
    Public WithEvents Окно10Точка170 As runRB

#End Region
#Region "Окно1.Точка18"
    Public WithEvents Окно10Точка180 As runRB

#End Region
#Region "Окно1.Точка19"
    Public WithEvents Окно10Точка190 As runRB

#End Region
#Region "Окно1.Точка8"

#End Region
#Region "Окно1.Точка20"

#End Region
#Region "Окно1.Точка22"

#End Region
#Region "Окно1.Точка23"

#End Region
#Region "Окно1.Точка21"

#End Region
#Region "Окно3.Окно3"

    ''' <summary>
    ''' Unlike the Окно1 and Окно2 handlers, this handler and the FormClosing handler below are
    ''' bound with Handles clauses, so they run without any AddHandler call.
    ''' </summary>
    Public Sub Окно30Окно30_DisposedEnd(ByVal sender As Object, ByVal e As System.EventArgs) Handles Окно30Окно30.Disposed
        If DaOrNet(Окно30Окно30.Props.MainForm) Then
            ' Set before Application.Exit, which raises FormClosing on every open form. With
            ' isCLOSING True, those handlers hide instead of cancelling, and do not call Exit again
            ' while Exit is closing them; any cancel there would stop the exit.
            proj.isCLOSING = True
            Application.Exit()
        End If
    End Sub


    ''' <summary>
    ''' Same ForbidClose, main-form and isCLOSING decision as the Окно2 handler, applied to Окно3.
    ''' </summary>
    Public Sub Окно30Окно30_FormClosingNado(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Окно30Окно30.FormClosing
        If DaOrNet(Окно30Окно30.Props.ForbidClose) = True Then
            e.Cancel = True
        Else
            If UCase(Окно30Окно30.Props.MainForm) = UCase(trans("Да")) Or proj.isCLOSING Then
                Окно30Окно30.Hide()
                If e.CloseReason <> CloseReason.ApplicationExitCall Then Application.Exit()
            Else
                e.Cancel = True
                Окно30Окно30.Hide()
            End If
        End If
    End Sub

#End Region

#Region "Окно2.Кнопка1"
    ''' <summary>
    ''' Button on Окно2 whose Click hides that window again.
    ''' </summary>
    Public WithEvents Окно20Кнопка10 As runB

    Public Sub Окно20Кнопка10_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' While RunProj.isINITIALIZATED is True the handler returns before creating any event
        ' record, so clicks or check changes raised during setup change nothing.
        If RunProj.isINITIALIZATED Then
            Exit Sub
        End If
        ' Every handler here creates the event record, tagged with the event name (Клик here),
        ' before its action and calls Zavershit after it. New actions belong between the two.
        Dim sobyt As PropertysSobyt = New PropertysSobyt(Окно20Кнопка10.MyObj, e, Nothing, "Клик")
        ' The window is found by its unique name and hidden, not closed, so the Окно1 button can
        ' show it again later.
        RunProj.GetObjFromUniqName("Окно2.Окно2").Props.Hide()
        sobyt.Zavershit()
    End Sub
#End Region
#Region "Окно1.Точка3"
    ''' <summary>
    ''' The handler does not test Checked, so it writes its template whenever the state changes in
    ''' either direction.
    ''' </summary>
    Public Sub Окно10Точка30_Checkedchanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If RunProj.isINITIALIZATED Then
            Exit Sub
        End If
        Dim sobyt As PropertysSobyt = New PropertysSobyt(Окно10Точка30.MyObj, e, Nothing, "Изменение отметки")
        ' Assigning Text replaces the whole content of the box, so anything the user typed after
        ' an earlier selection is lost.
        RunProj.GetObjFromUniqName("Окно1.Текст1").Props.Text = "009A: $723 = create_actor 4 #PGA at 10@ 11@ 12@ "
        sobyt.Zavershit()
    End Sub
#End Region
#Region "Окно1.Точка4"
    Public Sub Окно10Точка40_Checkedchanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If RunProj.isINITIALIZATED Then
            Exit Sub
        End If
        Dim sobyt As PropertysSobyt = New PropertysSobyt(Окно10Точка40.MyObj, e, Nothing, "Изменение отметки")
        RunProj.GetObjFromUniqName("Окно1.Текст1").Props.Text = "0213: $110 = create_pickup #BRIBE type 15 at 393.9 -60.2 11.5 "
        sobyt.Zavershit()
    End Sub
#End Region
#Region "Окно1.Точка5"
    Public Sub Окно10Точка50_Checkedchanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If RunProj.isINITIALIZATED Then
            Exit Sub
        End If
        Dim sobyt As PropertysSobyt = New PropertysSobyt(Окно10Точка50.MyObj, e, Nothing, "Изменение отметки")
        ' This template has no placeholders and can be used as written.
        RunProj.GetObjFromUniqName("Окно1.Текст1").Props.Text = "0001: wait 0"
        sobyt.Zavershit()
    End Sub
#End Region
#Region "Окно1.Точка6"
    Public Sub Окно10Точка60_Checkedchanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If RunProj.isINITIALIZATED Then
            Exit Sub
        End If
        Dim sobyt As PropertysSobyt = New PropertysSobyt(Окно10Точка60.MyObj, e, Nothing, "Изменение отметки")
        RunProj.GetObjFromUniqName("Окно1.Текст1").Props.Text = "01C8: $2293 = create_actor 10 #CLB in_car $2296 passenger_seat 0 "
        sobyt.Zavershit()
    End Sub
#End Region
#Region "Окно1.Точка7"
    Public Sub Окно10Точка70_Checkedchanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If RunProj.isINITIALIZATED Then
            Exit Sub
        End If
        Dim sobyt As PropertysSobyt = New PropertysSobyt(Окно10Точка70.MyObj, e, Nothing, "Изменение отметки")
        RunProj.GetObjFromUniqName("Окно1.Текст1").Props.Text = "024A: $292 = create_phone_at 36.90385 -1023.3 "
        sobyt.Zavershit()
    End Sub
#End Region
#Region "Окно1.Точка1"
    Public Sub Окно10Точка10_Checkedchanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If RunProj.isINITIALIZATED Then
            Exit Sub
        End If
        Dim sobyt As PropertysSobyt = New PropertysSobyt(Окно10Точка10.MyObj, e, Nothing, "Изменение отметки")
        ' КООРДИНАТЫ stays in the text as a literal word; nothing in this handler fills it in.
        RunProj.GetObjFromUniqName("Окно1.Текст1").Props.Text = "00A5: $1121 = create_car #DELUXO at КООРДИНАТЫ "
        sobyt.Zavershit()
    End Sub
#End Region
#Region "Окно1.Точка2"
    Public Sub Окно10Точка20_Checkedchanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If RunProj.isINITIALIZATED Then
            Exit Sub
        End If
        Dim sobyt As PropertysSobyt = New PropertysSobyt(Окно10Точка20.MyObj, e, Nothing, "Изменение отметки")
        RunProj.GetObjFromUniqName("Окно1.Текст1").Props.Text = "032B: 0@ = create_weapon_pickup #TEARGAS 15 ammo 100 at 231.2726 -1286.67 12.0712 "
        sobyt.Zavershit()
    End Sub
#End Region
#Region "Окно1.Точка9"
    Public Sub Окно10Точка90_Checkedchanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If RunProj.isINITIALIZATED Then
            Exit Sub
        End If
        Dim sobyt As PropertysSobyt = New PropertysSobyt(Окно10Точка90.MyObj, e, Nothing, "Изменение отметки")
        RunProj.GetObjFromUniqName("Окно1.Текст1").Props.Text = "00DD:   actor $5135 driving_vehicle_type #ANGEL"
        sobyt.Zavershit()
    End Sub
#End Region
#Region "Окно1.Точка10"
    Public Sub Окно10Точка100_Checkedchanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If RunProj.isINITIALIZATED Then
            Exit Sub
        End If
        Dim sobyt As PropertysSobyt = New PropertysSobyt(Окно10Точка100.MyObj, e, Nothing, "Изменение отметки")
        ' Only the keyword if is written, with no condition after it.
        RunProj.GetObjFromUniqName("Окно1.Текст1").Props.Text = "if"
        sobyt.Zavershit()
    End Sub
#End Region
#Region "Окно1.Точка11"
    Public Sub Окно10Точка110_Checkedchanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If RunProj.isINITIALIZATED Then
            Exit Sub
        End If
        Dim sobyt As PropertysSobyt = New PropertysSobyt(Окно10Точка110.MyObj, e, Nothing, "Изменение отметки")
        RunProj.GetObjFromUniqName("Окно1.Текст1").Props.Text = "0167: $3132 = create_marker_at КООРДИНАТЫ "
        sobyt.Zavershit()
    End Sub
#End Region
#Region "Окно1.Кнопка1"
    ''' <summary>
    ''' Shows Окно2 by unique name. The window's own button, Окно2.Кнопка1, hides it again.
    ''' </summary>
    Public Sub Окно10Кнопка10_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        If RunProj.isINITIALIZATED Then
            Exit Sub
        End If
        Dim sobyt As PropertysSobyt = New PropertysSobyt(Окно10Кнопка10.MyObj, e, Nothing, "Клик")
        RunProj.GetObjFromUniqName("Окно2.Окно2").Props.Show()
        sobyt.Zavershit()
    End Sub
#End Region
#Region "Окно1.Кнопка2"
    ''' <summary>
    ''' Shows Окно3. Closing Окно3 with its close box only hides it unless it is the main form or a
    ''' shutdown is under way, so this button can reopen it.
    ''' </summary>
    Public Sub Окно10Кнопка20_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        If RunProj.isINITIALIZATED Then
            Exit Sub
        End If
        Dim sobyt As PropertysSobyt = New PropertysSobyt(Окно10Кнопка20.MyObj, e, Nothing, "Клик")
        RunProj.GetObjFromUniqName("Окно3.Окно3").Props.Show()
        sobyt.Zavershit()
    End Sub
#End Region
#Region "Окно1.Точка12"
    Public Sub Окно10Точка120_Checkedchanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If RunProj.isINITIALIZATED Then
            Exit Sub
        End If
        Dim sobyt As PropertysSobyt = New PropertysSobyt(Окно10Точка120.MyObj, e, Nothing, "Изменение отметки")
        ' The placeholder here is spelled КООДИНАТЫ, so a search for КООРДИНАТЫ will not find it.
        RunProj.GetObjFromUniqName("Окно1.Текст1").Props.Text = "016D: restart_if_busted at КООДИНАТЫ 174.0 "
        sobyt.Zavershit()
    End Sub
#End Region
#Region "Окно1.Точка13"
    Public Sub Окно10Точка130_Checkedchanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If RunProj.isINITIALIZATED Then
            Exit Sub
        End If
        Dim sobyt As PropertysSobyt = New PropertysSobyt(Окно10Точка130.MyObj, e, Nothing, "Изменение отметки")
        RunProj.GetObjFromUniqName("Окно1.Текст1").Props.Text = "016C: restart_if_wasted at КООРДИНАТЫ 90.0 "
        sobyt.Zavershit()
    End Sub
#End Region
#Region "Окно1.Точка14"
    Public Sub Окно10Точка140_Checkedchanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If RunProj.isINITIALIZATED Then
            Exit Sub
        End If
        Dim sobyt As PropertysSobyt = New PropertysSobyt(Окно10Точка140.MyObj, e, Nothing, "Изменение отметки")
        RunProj.GetObjFromUniqName("Окно1.Текст1").Props.Text = "0186: $2139 = create_marker_above_car $26 "
        sobyt.Zavershit()
    End Sub
#End Region
#Region "Окно1.Точка15"
    Public Sub Окно10Точка150_Checkedchanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If RunProj.isINITIALIZATED Then
            Exit Sub
        End If
        Dim sobyt As PropertysSobyt = New PropertysSobyt(Окно10Точка150.MyObj, e, Nothing, "Изменение отметки")
        RunProj.GetObjFromUniqName("Окно1.Текст1").Props.Text = "0187: 5@ = create_marker_above_actor $2099 "
        sobyt.Zavershit()
    End Sub
#End Region
#Region "Окно1.Точка16"
    Public Sub Окно10Точка160_Checkedchanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If RunProj.isINITIALIZATED Then
            Exit Sub
        End If
        Dim sobyt As PropertysSobyt = New PropertysSobyt(Окно10Точка160.MyObj, e, Nothing, "Изменение отметки")
        RunProj.GetObjFromUniqName("Окно1.Текст1").Props.Text = "0188: $3339 = create_marker_above_object $3335 "
        sobyt.Zavershit()
    End Sub
#End Region
#Region "Окно1.Точка17"
    Public Sub Окно10Точка170_Checkedchanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If RunProj.isINITIALIZATED Then
            Exit Sub
        End If
        Dim sobyt As PropertysSobyt = New PropertysSobyt(Окно10Точка170.MyObj, e, Nothing, "Изменение отметки")
        RunProj.GetObjFromUniqName("Окно1.Текст1").Props.Text = "018A: $19 = create_checkpoint_at КООРДИНАТЫ "
        sobyt.Zavershit()
    End Sub
#End Region
#Region "Окно1.Точка18"
    Public Sub Окно10Точка180_Checkedchanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If RunProj.isINITIALIZATED Then
            Exit Sub
        End If
        Dim sobyt As PropertysSobyt = New PropertysSobyt(Окно10Точка180.MyObj, e, Nothing, "Изменение отметки")
        RunProj.GetObjFromUniqName("Окно1.Текст1").Props.Text = "018D: 6@ = create_sound 0 at КООРДИНАТЫ "
        sobyt.Zavershit()
    End Sub
#End Region
#Region "Окно1.Точка19"
    Public Sub Окно10Точка190_Checkedchanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If RunProj.isINITIALIZATED Then
            Exit Sub
        End If
        Dim sobyt As PropertysSobyt = New PropertysSobyt(Окно10Точка190.MyObj, e, Nothing, "Изменение отметки")
        RunProj.GetObjFromUniqName("Окно1.Текст1").Props.Text = "018D: 6@ = create_sound 0 at КООРДИНАТЫ "
        sobyt.Zavershit()
    End Sub
#End Region
#Region "Окно1.Точка8"
    ''' <summary>
    ''' Bound with a Handles clause, unlike the Точка1 to Точка19 handlers above, so it runs without
    ''' AddHandler.
    ''' </summary>
    Public Sub Окно10Точка80_Checkedchanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Окно10Точка80.CheckedChanged
        If RunProj.isINITIALIZATED Then
            Exit Sub
        End If
        Dim sobyt As PropertysSobyt = New PropertysSobyt(Окно10Точка80.MyObj, e, Nothing, "Изменение отметки")
        RunProj.GetObjFromUniqName("Окно1.Текст1").Props.Text = "00DD:   actor $5135 driving_vehicle_type #ANGEL"
        sobyt.Zavershit()
    End Sub
#End Region
#Region "Окно1.Точка20"
    Public Sub Окно10Точка200_Checkedchanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Окно10Точка200.CheckedChanged
        If RunProj.isINITIALIZATED Then
            Exit Sub
        End If
        Dim sobyt As PropertysSobyt = New PropertysSobyt(Окно10Точка200.MyObj, e, Nothing, "Изменение отметки")
        ' The line continuation joins two literals into one string, so the note after // becomes
        ' part of the template shown in the box.
        RunProj.GetObjFromUniqName("Окно1.Текст1").Props.Text = "01B1: give_player $PLAYER_CHAR weapon 17 ammo 68 // загрузите модель оружия, прежде чем " & _
" использовать "
        sobyt.Zavershit()
    End Sub
#End Region
#Region "Окно1.Точка22"
    Public Sub Окно10Точка220_Checkedchanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Окно10Точка220.CheckedChanged
        If RunProj.isINITIALIZATED Then
            Exit Sub
        End If
        Dim sobyt As PropertysSobyt = New PropertysSobyt(Окно10Точка220.MyObj, e, Nothing, "Изменение отметки")
        ' This template has no coordinates placeholder; both operands are fixed variable
        ' references.
        RunProj.GetObjFromUniqName("Окно1.Текст1").Props.Text = "01CB: actor $4107 kill_actor $4129 "
        sobyt.Zavershit()
    End Sub
#End Region
#Region "Окно1.Точка23"
    Public Sub Окно10Точка230_Checkedchanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Окно10Точка230.CheckedChanged
        If RunProj.isINITIALIZATED Then
            Exit Sub
        End If
        Dim sobyt As PropertysSobyt = New PropertysSobyt(Окно10Точка230.MyObj, e, Nothing, "Изменение отметки")
        RunProj.GetObjFromUniqName("Окно1.Текст1").Props.Text = "01F0: set_max_wanted_level_to 0-6"
        sobyt.Zavershit()
    End Sub
#End Region
#Region "Окно1.Точка21"
    Public Sub Окно10Точка210_Checkedchanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Окно10Точка210.CheckedChanged
        If RunProj.isINITIALIZATED Then
            Exit Sub
        End If
        Dim sobyt As PropertysSobyt = New PropertysSobyt(Окно10Точка210.MyObj, e, Nothing, "Изменение отметки")
        ' The split falls in the middle of a word, but the joined string reads as one continuous
        ' line in the box.
        RunProj.GetObjFromUniqName("Окно1.Текст1").Props.Text = "01B2: give_actor $723 weapon 23 ammo 9999 // загрузите модель оружия, прежде чем  исполь" & _
"зовать "
        sobyt.Zavershit()
    End Sub
#End Region
#Region "Окно1.Текстовый_документ1"
    ''' <summary>
    ''' The link text is passed on only when the document's InternetLink property reads as yes;
    ''' otherwise the click does nothing.
    ''' </summary>
    Public Sub Окно10Текстовый_документ10_LinkClickedNado(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkClickedEventArgs) Handles Окно10Текстовый_документ10.LinkClicked
        If DaOrNet(Окно10Текстовый_документ10.Props.InternetLink) Then Окно10Текстовый_документ10.Props.GoInternetLink(e.LinkText)
    End Sub

#End Region

#Region "Полезные объекты.Полезные объекты"

    ''' <summary>
    ''' Same main-form disposal rule for the Полезные объекты form, bound through a Handles clause.
    ''' </summary>
    Public Sub _Полезные_объекты0_Полезные_объекты0_DisposedEnd(ByVal sender As Object, ByVal e As System.EventArgs) Handles _Полезные_объекты0_Полезные_объекты0.Disposed
        If DaOrNet(_Полезные_объекты0_Полезные_объекты0.Props.MainForm) Then
            proj.isCLOSING = True
            Application.Exit()
        End If
    End Sub


    ''' <summary>
    ''' Same decision as the other FormClosing handlers: ForbidClose cancels, a main form or a
    ''' shutdown hides the form and lets the close go on, and any other form cancels the close and
    ''' hides.
    ''' </summary>
    Public Sub _Полезные_объекты0_Полезные_объекты0_FormClosingNado(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles _Полезные_объекты0_Полезные_объекты0.FormClosing
        If DaOrNet(_Полезные_объекты0_Полезные_объекты0.Props.ForbidClose) = True Then
            e.Cancel = True
        Else
            If UCase(_Полезные_объекты0_Полезные_объекты0.Props.MainForm) = UCase(trans("Да")) Or proj.isCLOSING Then
                _Полезные_объекты0_Полезные_объекты0.Hide()
                ' Skipped when Application.Exit raised this close, so Exit is not called again
                ' while it is closing the forms.
                If e.CloseReason <> CloseReason.ApplicationExitCall Then Application.Exit()
            Else
                e.Cancel = True
                _Полезные_объекты0_Полезные_объекты0.Hide()
            End If
        End If
    End Sub

#End Region
#Region "Окно3.Текстовый_документ1"
    ''' <summary>
    ''' Same InternetLink check for the text document on Окно3.
    ''' </summary>
    Public Sub Окно30Текстовый_документ10_LinkClickedNado(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkClickedEventArgs) Handles Окно30Текстовый_документ10.LinkClicked
        If DaOrNet(Окно30Текстовый_документ10.Props.InternetLink) Then Окно30Текстовый_документ10.Props.GoInternetLink(e.LinkText)
    End Sub

#End Region

End Module
