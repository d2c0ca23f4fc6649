''' <summary>
''' Acts as a launcher: when it loads, it reads the first line of form.cfg in the executable's
''' folder and, if that line names one of the known screens, opens that screen modally and then
''' closes itself. The configuration text is its only input, passed from the file into one Select
''' Case that maps each key to a single form class. Every branch follows the same order: build the
''' form, call ShowDialog, which blocks until the user closes it, then close this form. If the file
''' is missing, empty, or holds an unlisted key, no branch runs and this form stays open.
''' </summary>
Public Class Form1

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' The path comes from the executable's folder rather than the current working directory,
        ' so a shortcut with a different start-in folder still finds the file.
        Dim path As String = Application.StartupPath & "\form.cfg"

        Dim reader As IO.StreamReader
        ' Starts as Nothing, so a missing file leaves nothing that any Case below can match.
        Dim text As String = Nothing

        If IO.File.Exists(path) Then
            reader = New IO.StreamReader(path)
            ' Only the first line is read and the rest of the file is ignored. On an empty file
            ' ReadLine returns Nothing, which gives the same outcome as a missing file.
            text = reader.ReadLine()
            ' The reader is closed right after the read, so the file is not held open while the
            ' chosen form runs modally.
            reader.Close()
        End If


        ' The key must equal one of the Case strings as written, and the entries mix upper and
        ' lower case; for example "LeitosJunc" and "leitojunc" are separate entries that open
        ' different forms. To add a screen, add a Case with its key and form class in the same
        ' pattern.
        Select Case text
            Case "LeitosJunc"
                Dim newform As New LeitosJunc
                ' ShowDialog blocks here until the launched form is closed, so the Close on the
                ' next line runs only after the user is done with it.
                newform.ShowDialog()
                ' Closing this form after the dialog returns ends the launcher once the chosen
                ' screen is dismissed; every other branch repeats this step.
                Me.Close()
            Case "UnicoTala"
                Dim newform As New UnicoTala
                newform.ShowDialog()
                Me.Close()
            ' The key has no cedilla but the class name does, so keys cannot be taken directly
            ' from class names.
            Case "bracadeira"
                Dim newform As New Braçadeiras
                newform.ShowDialog()
                Me.Close()
            Case "parafuso"
                Dim newform As New Parafuso
                newform.ShowDialog()
                Me.Close()
            Case "aramado"
                Dim newform As New aramado
                newform.ShowDialog()
                Me.Close()
            Case "aramlarg"
                Dim newform As New aramlarg
                newform.ShowDialog()
                Me.Close()
            Case "aramlarg2"
                Dim newform As New aramlarg2
                newform.ShowDialog()
                Me.Close()
            Case "cantoneira"
                Dim newform As New cantoneira
                newform.ShowDialog()
                Me.Close()
            Case "conexoes"
                ' This is the only branch that reaches its form through a qualifier, and its key
                ' "conexoes" also drops the accent found in the class name.
                Dim newform As New Eletrodutos.Conexões
                newform.ShowDialog()
                Me.Close()
            Case "detalhes"
                Dim newform As New detalhes
                newform.ShowDialog()
                Me.Close()
            Case "eletroalt"
                Dim newform As New eletroalt
                newform.ShowDialog()
                Me.Close()
            Case "eletroalt2"
                Dim newform As New eletroalt2
                newform.ShowDialog()
                Me.Close()
            Case "eletrocalha"
                Dim newform As New eletrocalha
                newform.ShowDialog()
                Me.Close()
            Case "eletrolarg"
                Dim newform As New eletrolarg
                newform.ShowDialog()
                Me.Close()
            Case "eletrolarg2"
                Dim newform As New eletrolarg2
                newform.ShowDialog()
                Me.Close()
            Case "eletrolargr"
                Dim newform As New eletrolargr
                newform.ShowDialog()
                Me.Close()
            Case "junc"
                Dim newform As New junc
                newform.ShowDialog()
                Me.Close()
            Case "junc2"
                Dim newform As New junc2
                newform.ShowDialog()
                Me.Close()
            Case "junc3"
                Dim newform As New junc3
                newform.ShowDialog()
                Me.Close()
            Case "leitojunc"
                Dim newform As New leitojunc
                newform.ShowDialog()
                Me.Close()
            Case "leitolarg"
                Dim newform As New leitolarg
                newform.ShowDialog()
                Me.Close()
            Case "leitolarg2"
                Dim newform As New leitolarg2
                newform.ShowDialog()
                Me.Close()
            Case "leitolarg3"
                Dim newform As New leitolarg3
                newform.ShowDialog()
                Me.Close()
            Case "leitolarg4"
                Dim newform As New leitolarg4
                newform.ShowDialog()
                Me.Close()
            Case "leitolarg5"
                Dim newform As New leitolarg5
                newform.ShowDialog()
                Me.Close()
            Case "leitos"
                Dim newform As New leitos
                newform.ShowDialog()
                Me.Close()
            Case "luminaria"
                Dim newform As New luminaria
                newform.ShowDialog()
                Me.Close()
            Case "maofrancesa"
                Dim newform As New maofrancesa
                newform.ShowDialog()
                Me.Close()
            Case "medidaa"
                Dim newform As New medidaa
                newform.ShowDialog()
                Me.Close()
            Case "painel"
                Dim newform As New painel
                newform.ShowDialog()
                Me.Close()
            Case "perfilado"
                Dim newform As New perfilado
                newform.ShowDialog()
                Me.Close()
            Case "sobre"
                Dim newform As New sobre
                newform.ShowDialog()
                Me.Close()
            Case "tabaram"
                Dim newform As New tabaram
                newform.ShowDialog()
                Me.Close()
            Case "tabelet"
                Dim newform As New tabelet
                newform.ShowDialog()
                Me.Close()
            Case "tabeletl"
                Dim newform As New tabeletl
                newform.ShowDialog()
                Me.Close()
            Case "tabeletp"
                Dim newform As New tabeletp
                newform.ShowDialog()
                Me.Close()
            Case "tableitos"
                Dim newform As New tableitos
                newform.ShowDialog()
                Me.Close()
            Case "tabperf"
                Dim newform As New tabperf
                newform.ShowDialog()
                Me.Close()
            Case "unico"
                Dim newform As New unico
                newform.ShowDialog()
                Me.Close()
            Case "unico2"
                Dim newform As New unico2
                newform.ShowDialog()
                Me.Close()
            Case "unico3"
                Dim newform As New unico3
                newform.ShowDialog()
                Me.Close()
            Case "unicoelet"
                Dim newform As New unicoelet
                newform.ShowDialog()
                Me.Close()
            Case "verga"
                Dim newform As New verga
                newform.ShowDialog()
                Me.Close()
            Case "vergacomp"
                Dim newform As New vergacomp
                newform.ShowDialog()
                Me.Close()
            Case "xey"
                Dim newform As New xey
                newform.ShowDialog()
                Me.Close()
            ' This is the last listed key. When text matches none of the entries, including when
            ' it is Nothing, the Select ends without opening a form and Form1 stays on screen.
            Case "Form2"
                Dim newform As New Form2
                newform.ShowDialog()
                Me.Close()
        End Select
    End Sub
End Class
