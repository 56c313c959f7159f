' Declares module-wide fields, all marked WithEvents, so that Handles clauses in any part of this
' partial module can bind event handlers to the objects they hold. Each field starts as Nothing,
' so its handlers fire only after an instance is assigned. Assigning a different instance moves
' the handlers to the new object.
Partial Module CodeAlg
    ''' <summary>
    ''' Seventeen runRB fields follow, numbered by tens: 80, then 200 through 350. The declaration
    ''' order does not follow that numbering.
    ''' </summary>
    Public WithEvents Окно10Точка80 As runRB

    Public WithEvents Окно10Точка200 As runRB

    Public WithEvents Окно10Точка220 As runRB

    Public WithEvents Окно10Точка230 As runRB

    Public WithEvents Окно10Точка210 As runRB

    Public WithEvents Окно10Точка240 As runRB

    Public WithEvents Окно10Точка250 As runRB

    Public WithEvents Окно10Точка260 As runRB

    Public WithEvents Окно10Точка270 As runRB

    Public WithEvents Окно10Точка280 As runRB

    Public WithEvents Окно10Точка290 As runRB

    Public WithEvents Окно10Точка300 As runRB

    Public WithEvents Окно10Точка310 As runRB

    Public WithEvents Окно10Точка320 As runRB

    Public WithEvents Окно10Точка330 As runRB

    Public WithEvents Окно10Точка340 As runRB

    Public WithEvents Окно10Точка350 As runRB

    Public WithEvents Окно10Текстовый_документ10 As runRT

    ''' <summary>
    ''' The next four fields share the Окно30 prefix: one runF, then a runRT, a runB and a runLb.
    ''' </summary>
    Public WithEvents Окно30Окно30 As runF

    Public WithEvents Окно30Текстовый_документ10 As runRT

    Public WithEvents Окно30Кнопка10 As runB

    Public WithEvents Окно30Надпись10 As runLb

    Public WithEvents _Полезные_объекты0_Полезные_объекты0 As runF

    ''' <summary>
    ''' Nine PoleznieObj fields share the prefix of the runF above. Because they are Public members
    ''' of a module, other code can reach them without qualification.
    ''' </summary>
    Public WithEvents _Полезные_объекты0_Экран0 As PoleznieObj

    Public WithEvents _Полезные_объекты0_Файлы_и_папки0 As PoleznieObj

    Public WithEvents _Полезные_объекты0_Прерывания0 As PoleznieObj

    Public WithEvents _Полезные_объекты0_Система0 As PoleznieObj

    Public WithEvents _Полезные_объекты0_Реестр0 As PoleznieObj

    Public WithEvents _Полезные_объекты0_Вызвать_событие0 As PoleznieObj

    Public WithEvents _Полезные_объекты0_Текст0 As PoleznieObj

    Public WithEvents _Полезные_объекты0_Показать_сообщение0 As PoleznieObj

    Public WithEvents _Полезные_объекты0_Дата0 As PoleznieObj

    Public WithEvents _Полезные_объекты0_Расширенные_возможности0 As PoleznieObj

End Module
