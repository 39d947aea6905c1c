''' <summary>
''' Form1 as the program creates it, shown under Xvfb; speech goes to a WAV file.
''' </summary>
Public Class Form1Tests
    Implements IDisposable

    Private ReadOnly form As New Form1()
    Private ReadOnly wav As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString() & ".wav")

    Public Sub New()
        form.Show()
        form.AxDirectSS1.FileName = wav
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        form.Dispose()
        File.Delete(wav)
    End Sub

    Private Function Hablar(texto As String) As Integer
        File.Delete(wav)
        form.TextBox1.Text = texto
        form.Button1.PerformClick()
        Return If(File.Exists(wav), CInt(New FileInfo(wav).Length), 0)
    End Function

    ' Mueve la barra como lo haria el usuario: nuevo valor y evento Scroll
    Private Shared Sub Mover(barra As TrackBar, valor As Integer)
        barra.Value = valor
        GetType(TrackBar).GetMethod("OnScroll", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(barra, {EventArgs.Empty})
    End Sub

    ' Responde al dialogo Abrir desde un temporizador: escribe el nombre y acepta, o cancela
    Private Sub Abrir(archivo As String)
        Dim temporizador As New Timer() With {.Interval = 200}
        AddHandler temporizador.Tick,
            Sub()
                For Each dialogo As Form In Application.OpenForms
                    If dialogo IsNot form Then
                        temporizador.Stop()
                        If archivo Is Nothing Then
                            dialogo.CancelButton.PerformClick()
                        Else
                            dialogo.Controls.OfType(Of ComboBox)().First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = archivo
                            dialogo.AcceptButton.PerformClick()
                        End If
                        Exit For
                    End If
                Next
            End Sub
        temporizador.Start()
        form.Button2.PerformClick()
        temporizador.Dispose()
    End Sub

    <Fact>
    Public Sub AlCargarLlenaLosMotoresYLasBarras()
        Dim ax = form.AxDirectSS1
        Assert.Equal(ax.CountEngines, nengines)
        Assert.Equal(nengines, form.ComboBox1.Items.Count)
        Assert.Equal(ax.ModeName(2), form.ComboBox1.Items(1))
        Assert.Equal(ax.CurrentMode, engineActual)
        Assert.Equal(engineActual - 1, form.ComboBox1.SelectedIndex)
        Assert.Equal({ax.MinSpeed, ax.MaxSpeed, ax.Speed}, {minvelocidad, maxvelocidad, velocidad})
        Assert.Equal({ax.MinPitch, ax.MaxPitch, ax.Pitch}, {minpitch, maxpitch, pitch})
        Assert.Equal({minvelocidad, maxvelocidad, velocidad}, {form.TrackBar1.Minimum, form.TrackBar1.Maximum, form.TrackBar1.Value})
        Assert.Equal({minpitch, maxpitch, pitch}, {form.TrackBar2.Minimum, form.TrackBar2.Maximum, form.TrackBar2.Value})
    End Sub

    <Fact>
    Public Sub HablarDiceElTextoEscrito()
        Dim corto = Hablar("hola")
        Dim largo = Hablar("hola mundo")
        Assert.True(largo > corto + 1000)
        Assert.Equal(5, form.AxDirectSS1.LastWordPosition)
        Assert.Equal(0, Hablar(""))
        Assert.True(Hablar("hola") > 1000)
    End Sub

    <Fact>
    Public Sub LasBarrasCambianVelocidadYTono()
        Dim normal = Hablar("uno dos tres")
        Mover(form.TrackBar1, 100)
        Assert.Equal(100, velocidad)
        Assert.Equal(100, form.AxDirectSS1.Speed)
        Assert.True(Hablar("uno dos tres") > normal)
        Mover(form.TrackBar2, 80)
        Assert.Equal(80, pitch)
        Assert.Equal(80, form.AxDirectSS1.Pitch)
    End Sub

    <Fact>
    Public Sub ElegirUnMotorLoSelecciona()
        form.AxDirectSS1.Speed = 300
        form.ComboBox1.SelectedIndex = 2
        Assert.Equal(3, engineActual)
        Assert.Equal(3, form.AxDirectSS1.CurrentMode)
        Assert.Equal(300, velocidad)
        Assert.Equal(300, form.TrackBar1.Value)
    End Sub

    <Fact>
    Public Sub AbrirCargaElArchivoYCancelarNoCambiaNada()
        Dim archivo = Path.GetTempFileName()
        Try
            File.WriteAllText(archivo, "texto del archivo")
            ' El dialogo recuerda la ultima carpeta, que puede no existir ya: empieza en la del archivo
            form.OpenFileDialog1.InitialDirectory = Path.GetDirectoryName(archivo)
            Abrir(archivo)
            Assert.Equal(archivo, fName)
            Assert.Equal("texto del archivo", form.TextBox1.Text)

            form.TextBox1.Text = "sin cambios"
            Abrir(Nothing)
            Assert.Equal(archivo, fName)
            Assert.Equal("sin cambios", form.TextBox1.Text)
        Finally
            File.Delete(archivo)
        End Try
    End Sub
End Class
