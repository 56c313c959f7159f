''' <summary>
''' The run-time objects of the program. Each control is made with its window and its own name,
''' shows that name, and is registered with the project under the unique name "Window.Name".
''' </summary>
Public Class Obj
    Public ReadOnly Props As Propertys

    ''' <summary>
    ''' A window passes Nothing as okno: it is its own window, so Окно1 becomes "Окно1.Окно1".
    ''' </summary>
    Public Sub New(ByVal ctl As Control, ByVal okno As runF, ByVal name As String)
        ctl.Name = name
        ctl.Text = name
        If okno IsNot Nothing Then okno.Controls.Add(ctl)
        Props = New Propertys(ctl)
        RunProj.Objs.Add(If(okno Is Nothing, name, okno.Name) & "." & name, Me)
    End Sub
End Class

''' <summary>
''' The properties of one object. The yes/no ones hold trans("Да") or trans("Нет") and are read
''' through DaOrNet.
''' </summary>
Public Class Propertys
    Private ReadOnly ctl As Control
    Public MainForm As String = trans("Нет")
    Public ForbidClose As String = trans("Нет")
    Public InternetLink As String = trans("Нет")
    ''' <summary>Whether a text box takes typing; see TextBoxAllow.</summary>
    Public AllowInput As String = trans("Нет")

    Public Sub New(ByVal ctl As Control)
        Me.ctl = ctl
    End Sub

    Public Property Text As String
        Get
            Return ctl.Text
        End Get
        Set(ByVal value As String)
            ctl.Text = value
        End Set
    End Property

    Public Sub Show()
        ctl.Show()
    End Sub

    Public Sub Hide()
        ctl.Hide()
    End Sub

    ''' <summary>
    ''' Hands the link to the user's browser. Mono on Unix cannot start a URL itself, so there the
    ''' link goes to xdg-open as a program.
    ''' </summary>
    Public Sub GoInternetLink(ByVal link As String)
        If Environment.OSVersion.Platform = PlatformID.Unix Then
            Process.Start(New ProcessStartInfo("xdg-open", """" & link & """") With {.UseShellExecute = False})
        Else
            Process.Start(link)
        End If
    End Sub
End Class

Public Class runF
    Inherits Form
    Public ReadOnly Props As Propertys

    Public Sub New(ByVal name As String)
        Props = New Obj(Me, Nothing, name).Props
    End Sub
End Class

Public Class runRB
    Inherits RadioButton
    Public ReadOnly MyObj As Obj

    Public Sub New(ByVal okno As runF, ByVal name As String)
        MyObj = New Obj(Me, okno, name)
    End Sub
End Class

Public Class runB
    Inherits Button
    Public ReadOnly MyObj As Obj

    Public Sub New(ByVal okno As runF, ByVal name As String)
        MyObj = New Obj(Me, okno, name)
    End Sub
End Class

''' <summary>A text box; TextBoxAllow reads its Props.</summary>
Public Class runTB
    Inherits TextBox
    Public ReadOnly Props As Propertys

    Public Sub New(ByVal okno As runF, ByVal name As String)
        Props = New Obj(Me, okno, name).Props
    End Sub
End Class

''' <summary>A text document. Links in its text raise LinkClicked.</summary>
Public Class runRT
    Inherits RichTextBox
    Public ReadOnly Props As Propertys

    Public Sub New(ByVal okno As runF, ByVal name As String)
        Props = New Obj(Me, okno, name).Props
    End Sub
End Class

Public Class runLb
    Inherits Label
    Public ReadOnly MyObj As Obj

    Public Sub New(ByVal okno As runF, ByVal name As String)
        MyObj = New Obj(Me, okno, name)
    End Sub
End Class

''' <summary>
''' One of the objects of the Полезные объекты window. Nothing in the program creates or calls
''' one; the fields of that type only need the class to exist.
''' </summary>
Public Class PoleznieObj
End Class

''' <summary>
''' The running project. There is one: RunProj. isCLOSING is Shared, so the event code reads it as
''' proj.isCLOSING.
''' </summary>
Public Class Proj
    ''' <summary>Set before Application.Exit, so the windows let the exit through.</summary>
    Public Shared isCLOSING As Boolean
    ''' <summary>While True, every event handler returns at once.</summary>
    Public isINITIALIZATED As Boolean
    ''' <summary>The event being handled, from its PropertysSobyt until its Zavershit.</summary>
    Public TekSobyt As PropertysSobyt
    Public ReadOnly Objs As New Dictionary(Of String, Obj)

    Public Function GetObjFromUniqName(ByVal uniqName As String) As Obj
        Return Objs(uniqName)
    End Function
End Class

''' <summary>
''' One event being handled: its object, arguments and name. The handler makes it before its
''' action and calls Zavershit after it.
''' </summary>
Public Class PropertysSobyt
    Public ReadOnly Obj As Obj
    Public ReadOnly Args As EventArgs
    Public ReadOnly Imya As String

    ''' <summary>The event code passes Nothing as dop, and nothing reads it.</summary>
    Public Sub New(ByVal obj As Obj, ByVal e As EventArgs, ByVal dop As Object, ByVal imya As String)
        Me.Obj = obj
        Args = e
        Me.Imya = imya
        RunProj.TekSobyt = Me
    End Sub

    Public Sub Zavershit()
        RunProj.TekSobyt = Nothing
    End Sub
End Class

Public Module peremens
    Public RunProj As Proj
End Module

Public Module Funkcii
    ''' <summary>The program has one language, so a text is its own translation.</summary>
    Public Function trans(ByVal text As String) As String
        Return text
    End Function

    ''' <summary>True when the value is the yes word, in any letter case.</summary>
    Public Function DaOrNet(ByVal value As String) As Boolean
        Return UCase(value) = UCase(trans("Да"))
    End Function

    ''' <summary>True drops the typed key: the text box's AllowInput is not yes.</summary>
    Public Function TextBoxAllow(ByVal sender As Object, ByVal e As KeyPressEventArgs) As Boolean
        Return Not DaOrNet(CType(sender, runTB).Props.AllowInput)
    End Function
End Module
