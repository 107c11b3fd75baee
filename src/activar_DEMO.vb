Imports Microsoft.Win32
Imports System.IO
''' <summary>
''' Form that runs on load to check a 30-day trial and that activates the program from a request
''' file. On load it decrypts two dates from HKLM, the first-run date and the last-run date, and
''' compares them with now. It then shows the days left, blocks Continue once the trial has run out,
''' and stores the current time as the new last-run date. Activation decrypts the first line of a
''' chosen .dt file and compares it with the serial of disk 0. On a match it writes that raw line to
''' the registry.
''' </summary>
Public Class activar_DEMO
    ''' <summary>
    ''' Raw first line of the last activation file read, which gestc_DEMO stores under the KEY
    ''' value.
    ''' </summary>
    Private key As String
    Public Declare Sub SetLicenseKey Lib "GetDiskSerial.dll" (ByVal RegCode As String)
    Public Declare Function GetSerialNumber Lib "GetDiskSerial.dll" (ByVal DriveIndex As Byte) As String

    Private Sub gest_DEMO()
        Dim c As Date
        Dim k As Microsoft.Win32.RegistryKey
        Dim subkey As String = "SOFTWARE\PELBETIA"
        Dim subvalue As String = "pelbeTialfC"
        c = Date.Now
        Dim dato As String = c.ToString("dd/MM/yyyy HH:mm:ss")
        dato = EncryptStr(dato, "DATE_KEY_PLACEHOLDER")
        k = Registry.LocalMachine.OpenSubKey(subkey, True)
        If Not k Is Nothing Then
            k.SetValue(subvalue, dato, RegistryValueKind.String)
        End If
    End Sub

    ''' <summary>
    ''' Shifts each character by its key character plus 64, wrapping at 256. For example, 'A' (65)
    ''' with key char 'B' (66) gives 65+66+64=195. An empty key returns S unchanged.
    ''' </summary>
    Function EncryptStr(ByVal S As String, ByVal P As String) As String
        Dim lKEY1, LKEY3 As Integer
        Dim X As String
        X = ""

        If Len(P) > 0 Then

            For k = 1 To Len(S)
                lKEY1 = Asc(Mid(S, k, 1))
                If k > Len(P) Then

                    ' Past the key's length the index is (k Mod Len(P))+1. For a 3-character key,
                    ' k=4 uses key char 2, k=5 uses char 3 and k=6 uses char 1.
                    LKEY3 = Asc(Mid(P, (k Mod Len(P)) + 1, 1))

                Else

                    LKEY3 = Asc(Mid(P, k, 1))

                End If

                lKEY1 = lKEY1 + LKEY3 + 64
                If lKEY1 > 255 Then lKEY1 = lKEY1 - 256

                X = X & Chr(lKEY1)

            Next k
        Else
            X = S
        End If

        EncryptStr = X

    End Function

    ''' <summary>
    ''' Inverse of EncryptStr with the same key-index rule: 195-66-64 gives 65 back, and negative
    ''' results wrap by adding 256.
    ''' </summary>
    Function UnEncryptStr(ByVal S As String, ByVal P As String) As String

        Dim lKEY1, LKEY3 As Integer

        Dim X As String

        X = ""

        If Len(P) > 0 Then
            For k = 1 To Len(S)
                lKEY1 = Asc(Mid(S, k, 1))
                If k > Len(P) Then
                    LKEY3 = Asc(Mid(P, (k Mod Len(P)) + 1, 1))
                Else
                    LKEY3 = Asc(Mid(P, k, 1))

                End If
                lKEY1 = lKEY1 - LKEY3 - 64

                If Math.Sign(lKEY1) = -1 Then lKEY1 = 256 + lKEY1

                X = X & Chr(lKEY1)

            Next k

        Else
            X = S
        End If

        UnEncryptStr = X

    End Function
    Private Sub gestc_DEMO()
        Dim k As Microsoft.Win32.RegistryKey
        Dim subkey As String = "SOFTWARE\PELBETIA"
        Dim subvalue As String = "KEY"
        k = Registry.LocalMachine.OpenSubKey(subkey, True)
        k.SetValue(subvalue, key, RegistryValueKind.String)
    End Sub

    Private Sub cancelar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cancelar.Click
        Me.Close()
    End Sub

    Private Sub continuar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles continuar.Click
        compilador.Show()
        Me.Close()
    End Sub

    Private Sub comprar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles comprar.Click
        Me.Hide()

        comprar_democ.Show()
        Me.Close()
    End Sub

    Private Sub activar_DEMO_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load

    End Sub

    Private Sub todo(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Dim shadow As String = "LICENSE_KEY_PLACEHOLDER"
        ' The library receives the license code before the disk serial is read on the next line.
        SetLicenseKey(shadow)
        ss.Text = "Diskserial:  " + GetSerialNumber(0) + "    "
        ' pelbeTialc holds the first-run date, and pelbeTialfC, read below, holds the last-run
        ' date written by gest_DEMO.
        Dim fechaS As String = CStr(My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\Software\PELBETIA", "pelbeTialc", 0))
        Dim fechaA As String = Me.UnEncryptStr(fechaS, "DATE_KEY_PLACEHOLDER")
        Dim fechagu As String = CStr(My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\Software\PELBETIA", "pelbeTialfC", 0))
        Dim fechaguardar As String = Me.UnEncryptStr(fechagu, "DATE_KEY_PLACEHOLDER")
        Dim fechac As Date
        fechac = Date.Now
        Dim fecha As String = fechac.ToString("dd/MM/yyyy HH:mm:ss")
        Dim fecha_ahora As Long
        ' Days from the last run to now. A negative value means the clock is earlier than the last
        ' recorded run, and that case goes to the expiry branch.
        fecha_ahora = DateDiff("d", Date.ParseExact(fechaguardar, "dd/MM/yyyy HH:mm:ss", Nothing), Date.ParseExact(fecha, "dd/MM/yyyy HH:mm:ss", Nothing))
        If (fecha_ahora >= 0) Then
            Dim dato As Date
            ' Trial end is the first-run date plus 30 days. For example, a first run on 01/01 and
            ' a current date of 21/01 give an end of 31/01 and 10 days left.
            dato = DateAdd(DateInterval.Day, 30, Date.ParseExact(fechaA, "dd/MM/yyyy HH:mm:ss", Nothing))
            Dim dias_f As Long
            dias_f = DateDiff("d", Date.ParseExact(fecha, "dd/MM/yyyy HH:mm:ss", Nothing), dato)
            If (dias_f > 0) Then
                barra.Value = CInt(dias_f)
            Else
                continuar.Enabled = False
                MessageBox.Show("• Tu Programador a caducado debes de activarlo o solcitar uno usando tu diskserial!", "PelbeTia", MessageBoxButtons.OK, MessageBoxIcon.Error)

            End If
            Label11.Text = "• Te quedan imtentos= " & CStr(dias_f) & " días"
            ' Only reached when the clock has not gone backwards, so the stored last-run time only
            ' ever moves forward.
            gest_DEMO()


            continuar.Visible = True
        Else
            Dim dr As DialogResult = MessageBox.Show("• Tu Programador a caducado debes de activarlo o solcitar uno usando tu diskserial!", "PelbeTia", MessageBoxButtons.OK, MessageBoxIcon.Error)
            continuar.Enabled = False
        End If

    End Sub

    Private Sub Activar(ByVal sender As Object, ByVal e As EventArgs) Handles validar.Click
        Dim Registro As String
        buscar.Filter = "Solicitud de activación|*.dt"
        buscar.ShowDialog()
        Registro = buscar.FileName
        If Not Registro = "" Then
            On Error Resume Next
            Dim archivoActual As New StreamReader(Registro)
            Dim pregunta As String = archivoActual.ReadLine.ToString()
            Me.key = pregunta
            archivoActual.Close()
            Dim up As String
            ' The decrypted text must be the disk serial followed by exactly 7 more characters,
            ' which Substring drops before the comparison.
            up = UnEncryptStr(pregunta, "ACTIVATION_KEY_PLACEHOLDER")
            Dim vames As String = up.Substring(0, Len(up) - 7)
            Dim envio As String = GetSerialNumber(0)
            If (vames = envio) Then
                ' Saves the raw, still-encrypted line kept in key, not the decrypted serial.
                Call gestc_DEMO()
                Me.Close()
                MessageBox.Show("El programa a sido activado con exito!", "PelbeTia", MessageBoxButtons.OK, MessageBoxIcon.Information)
                compilador.Show()
            Else
                MessageBox.Show("El archivo que intentas activar no es el derecho envio tu diskserial para activarlo   ", "PelbeTia", MessageBoxButtons.OK, MessageBoxIcon.Error)

            End If
        End If
    End Sub

End Class
