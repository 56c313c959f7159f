' Each handler for the Окно10 marked controls assigns one fixed line of script-command text to the
' control registered as "Окно1.Текст1", and the click handler for Окно30Кнопка10 hides the object
' registered as "Окно3.Окно3". Every handler reaches its target through
' peremens.RunProj.GetObjFromUniqName, so the text box and the window are shared state looked up
' by name on each call rather than held in fields. All handlers follow the same order: check the
' initialization flag, open a PropertysSobyt, make one change, then call Zavershit. MySplitStruct
' holds three arrays, and which of them are filled depends on the constructor used.
Partial Module CodeAlg
#Region "Пространство Имён"
#Region "ClickForCode"

    Public Sub Окно10Точка240_Checkedchanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Окно10Точка240.CheckedChanged
        ' While the project is initializing, exiting here keeps the control's starting state from
        ' overwriting Окно1.Текст1. It returns before sobyt exists, so there is nothing for
        ' Zavershit to close.
        If peremens.RunProj.isINITIALIZATED Then Exit Sub
        ' The sobyt made here is closed by Zavershit at the end of the handler. There is no
        ' Try/Finally, so that call runs only if the assignment above completes without an
        ' exception.
        Dim sobyt As New PropertysSobyt(Окно10Точка240.MyObj, e, Nothing, "Изменение отметки")
        ' The handler never reads the checked state, so this same text is assigned whether the
        ' mark is being set or cleared.
        peremens.RunProj.GetObjFromUniqName("Окно1.Текст1").Props.Text = "020C: create_explosion_with_radius 1 at КООРДИНАТЫ "

        sobyt.Zavershit()
    End Sub


    Public Sub Окно10Точка250_Checkedchanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Окно10Точка250.CheckedChanged
        If peremens.RunProj.isINITIALIZATED Then Exit Sub
        Dim sobyt As New PropertysSobyt(Окно10Точка250.MyObj, e, Nothing, "Изменение отметки")
        ' Each Окно10 handler assigns a complete command line instead of adding to the current
        ' text, so the most recently changed control is the last one to set Окно1.Текст1.
        peremens.RunProj.GetObjFromUniqName("Окно1.Текст1").Props.Text = "0321: kill_actor $2295"

        sobyt.Zavershit()
    End Sub


    Public Sub Окно10Точка260_Checkedchanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Окно10Точка260.CheckedChanged
        If peremens.RunProj.isINITIALIZATED Then Exit Sub
        Dim sobyt As New PropertysSobyt(Окно10Точка260.MyObj, e, Nothing, "Изменение отметки")
        peremens.RunProj.GetObjFromUniqName("Окно1.Текст1").Props.Text = "0322: kill_player $PLAYER_CHAR "

        sobyt.Zavershit()
    End Sub


    Public Sub Окно10Точка270_Checkedchanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Окно10Точка270.CheckedChanged
        If peremens.RunProj.isINITIALIZATED Then Exit Sub
        Dim sobyt As New PropertysSobyt(Окно10Точка270.MyObj, e, Nothing, "Изменение отметки")
        peremens.RunProj.GetObjFromUniqName("Окно1.Текст1").Props.Text = "0326: $6817 = create_actor 4@ fire "

        sobyt.Zavershit()
    End Sub


    Public Sub Окно10Точка280_Checkedchanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Окно10Точка280.CheckedChanged
        If peremens.RunProj.isINITIALIZATED Then Exit Sub
        Dim sobyt As New PropertysSobyt(Окно10Точка280.MyObj, e, Nothing, "Изменение отметки")
        ' Окно10Точка350_Checkedchanged assigns exactly this text too, so changing either control
        ' gives Окно1.Текст1 the same value.
        peremens.RunProj.GetObjFromUniqName("Окно1.Текст1").Props.Text = "0325: $6814 = create_car 1@ fire "

        sobyt.Zavershit()
    End Sub


    Public Sub Окно10Точка290_Checkedchanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Окно10Точка290.CheckedChanged
        If peremens.RunProj.isINITIALIZATED Then Exit Sub
        Dim sobyt As New PropertysSobyt(Окно10Точка290.MyObj, e, Nothing, "Изменение отметки")
        peremens.RunProj.GetObjFromUniqName("Окно1.Текст1").Props.Text = "0369: put_player $PLAYER_CHAR in_car $2683 "

        sobyt.Zavershit()
    End Sub


    Public Sub Окно10Точка300_Checkedchanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Окно10Точка300.CheckedChanged
        If peremens.RunProj.isINITIALIZATED Then Exit Sub
        Dim sobyt As New PropertysSobyt(Окно10Точка300.MyObj, e, Nothing, "Изменение отметки")
        peremens.RunProj.GetObjFromUniqName("Окно1.Текст1").Props.Text = "046E: put_player $PLAYER_CHAR in_RC_mode_at $3328 $3329 $3330 angle $3331 RC_model #RCGOBLIN "

        sobyt.Zavershit()
    End Sub


    Public Sub Окно10Точка310_Checkedchanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Окно10Точка310.CheckedChanged
        If peremens.RunProj.isINITIALIZATED Then Exit Sub
        Dim sobyt As New PropertysSobyt(Окно10Точка310.MyObj, e, Nothing, "Изменение отметки")
        peremens.RunProj.GetObjFromUniqName("Окно1.Текст1").Props.Text = "047E:   player $PLAYER_CHAR driving_a_motorbike "

        sobyt.Zavershit()
    End Sub


    Public Sub Окно10Точка320_Checkedchanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Окно10Точка320.CheckedChanged
        If peremens.RunProj.isINITIALIZATED Then Exit Sub
        Dim sobyt As New PropertysSobyt(Окно10Точка320.MyObj, e, Nothing, "Изменение отметки")
        peremens.RunProj.GetObjFromUniqName("Окно1.Текст1").Props.Text = "047A:   actor $PLAYER_ACTOR driving_a_motorbike "

        sobyt.Zavershit()
    End Sub


    Public Sub Окно10Точка330_Checkedchanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Окно10Точка330.CheckedChanged
        If peremens.RunProj.isINITIALIZATED Then Exit Sub
        Dim sobyt As New PropertysSobyt(Окно10Точка330.MyObj, e, Nothing, "Изменение отметки")
        peremens.RunProj.GetObjFromUniqName("Окно1.Текст1").Props.Text = "04A8:   player $PLAYER_CHAR driving_boat "

        sobyt.Zavershit()
    End Sub


    Public Sub Окно10Точка340_Checkedchanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Окно10Точка340.CheckedChanged
        If peremens.RunProj.isINITIALIZATED Then Exit Sub
        Dim sobyt As New PropertysSobyt(Окно10Точка340.MyObj, e, Nothing, "Изменение отметки")
        peremens.RunProj.GetObjFromUniqName("Окно1.Текст1").Props.Text = "04AD:   actor $5256 in_water"

        sobyt.Zavershit()
    End Sub


    Public Sub Окно10Точка350_Checkedchanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Окно10Точка350.CheckedChanged
        If peremens.RunProj.isINITIALIZATED Then Exit Sub
        Dim sobyt As New PropertysSobyt(Окно10Точка350.MyObj, e, Nothing, "Изменение отметки")
        ' The string is identical to the one assigned by Окно10Точка280_Checkedchanged.
        peremens.RunProj.GetObjFromUniqName("Окно1.Текст1").Props.Text = "0325: $6814 = create_car 1@ fire "

        sobyt.Zavershit()
    End Sub


    Public Sub Окно30Кнопка10_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Окно30Кнопка10.Click
        If peremens.RunProj.isINITIALIZATED Then Exit Sub
        ' This handler passes "Клик" to PropertysSobyt, while the Окно10 handlers pass "Изменение
        ' отметки", so the event object is opened with a description that matches the kind of
        ' event.
        Dim sobyt As New PropertysSobyt(Окно30Кнопка10.MyObj, e, Nothing, "Клик")
        peremens.RunProj.GetObjFromUniqName("Окно3.Окно3").Props.Hide()

        sobyt.Zavershit()
    End Sub


#End Region

#End Region
End Module

#Region "MetodyAlgoritmov"
''' <summary>
''' The constructors fill different fields. The two-array form leaves indexy Nothing, the Boolean
''' form leaves splity Nothing, and the single-string form gives all three arrays one element each.
''' </summary>
Public Structure MySplitStruct
    Public splity() As String
    Public texty() As String
    Public indexy() As Integer
    Public Sub New(ByVal splits() As String, ByVal texts() As String)
        ' Arrays are reference types, so the fields share the caller's arrays. Later changes made
        ' through either reference show up in both.
        splity = splits
        texty = texts
    End Sub
    Public Sub New(ByVal nennuzhnaya_peremennaya As Boolean, ByVal ParamArray texts() As String)
        texty = texts
        ' indexy always gets exactly one element holding 0, whatever the number of texts. For
        ' example, New(True, "a", "b") gives texty a length of 2 and indexy a length of 1.
        ReDim indexy(0)
        indexy(0) = 0
    End Sub
    ''' <summary>
    ''' All three arrays are stored as passed, with no check that their lengths match.
    ''' </summary>
    Public Sub New(ByVal splits() As String, ByVal texts() As String, ByVal indexs() As Integer)
        splity = splits
        texty = texts
        indexy = indexs
    End Sub
    Public Sub New(ByVal texts As String)
        ' ReDim with an upper bound of 0 gives each array a single element at index 0.
        ReDim splity(0), texty(0), indexy(0)
        ' Assigning the Integer 0 to a String element converts it, so splity(0) holds the text
        ' "0".
        splity(0) = 0
        texty(0) = texts
        indexy(0) = 0
    End Sub
End Structure
#End Region
