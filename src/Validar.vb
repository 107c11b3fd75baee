Imports System.IO
Imports System.Security.Cryptography
Imports Microsoft.Win32

''' <summary>
''' Licensing form that shows a machine code built from a disk serial and either starts the limited
''' mode or checks a key file picked by the user against that serial.
''' </summary>
Public Class Validar

#Region "Instancia de Métodos Stand Alone para Serializar y Desserializar mis Claves CÓDIGO NO TOCAR!"
    ''' <summary>
    ''' Holds the raw, still encrypted first line of the chosen key file, which GenerarLlave later
    ''' stores as the ID value.
    ''' </summary>
    Dim strkey As String 'Recuperar clave de validar liencia
    Declare Sub SetLicenseKey Lib "GetDiskSerial.dll" (ByVal RegCode As String)
    Declare Function GetSerialNumber Lib "GetDiskSerial.dll" (ByVal DriveIndex As Byte) As String
    Private RSAalg As New RSACryptoServiceProvider
    Private EncryptedData() As Byte
    Private oldBuffer() As Byte
    Private decryptedBuffer() As Byte
    Private Ue As New System.Text.UTF8Encoding


#End Region

#Region "Dim´s"
    Private myarray As String = ""
    Private myarray2 As String = ""
    Dim strkey3 As String = "(c) 2011 Juan Ejemplo - PelbeTia 1.3" 'Clave a seguir - Lectura
#End Region

#Region "Manipulacion del Registro, guardar fecha y formar clave"
    ''' <summary>
    ''' CreateSubKey opens the key if it already exists, so calling this more than once creates
    ''' nothing new; writing under LocalMachine normally needs administrator rights.
    ''' </summary>
    Private Sub CrearLlave()
        Dim registro As RegistryKey
        registro = Registry.LocalMachine.CreateSubKey("SOFTWARE\PelbeTia")
    End Sub
    ''' <summary>
    ''' Stores the current date and time, each scrambled with EncryptStr under the same pass phrase,
    ''' so that UnEncryptStr with that phrase can recover them.
    ''' </summary>
    Private Sub GuardaKey()
        Dim keyToOpen As String = "SOFTWARE\PelbeTia"
        Dim regentradainstalacion As String = "SOFTWARE\Microsoft\Windows\CurrentVersion\Run"
        Dim registro As RegistryKey
        Dim registro2 As RegistryKey
        Dim fecha As Date
        registro2 = Registry.LocalMachine.CreateSubKey(keyToOpen)
        registro = Registry.LocalMachine.OpenSubKey(keyToOpen, True)
        fecha = Date.Now
        ' The d/M/yyyy pattern writes day and month without leading zeros, so the stored text
        ' length varies with the date.
        Dim licensia As String = EncryptStr(fecha.ToString("d/M/yyyy"), "CLAVE_REGISTRO")
        If Not registro Is Nothing Then
            registro.SetValue("Key", licensia, RegistryValueKind.String)
            registro.SetValue("Fecha de instalacion", EncryptStr(fecha.ToString("HH/mm/ss"), "CLAVE_REGISTRO"), RegistryValueKind.String)
        End If
        If Not registro2 Is Nothing Then
            registro.SetValue(regentradainstalacion, licensia, RegistryValueKind.String)
        End If
    End Sub
    ''' <summary>
    ''' OpenSubKey returns Nothing when the key is absent, so this relies on GuardaKey having
    ''' created it first, as registrar_Click does.
    ''' </summary>
    Private Sub GenerarLlave()
        Dim keyToOpen As String = "SOFTWARE\PelbeTia"
        Dim etiqueta As String = "ID"
        Dim registro As RegistryKey
        registro = Registry.LocalMachine.OpenSubKey(keyToOpen, True)
        registro.SetValue(etiqueta, strkey, RegistryValueKind.String)
    End Sub
#End Region

#Region "Encriptacion y desencriptacion de la cadena"
    ''' <summary>
    ''' Reverses EncryptStr character by character; an empty pass phrase returns the text unchanged.
    ''' </summary>
    Function UnEncryptStr(ByVal S$, ByVal P$) As String
        Dim i As Integer, A%, b%, UnEncrypt$, CodeLen%
        CodeLen = Len(P)
        If CodeLen > 0 Then
            For i = 1 To Len(S)
                A = Asc(Mid(S, i, 1))
                ' Key characters cycle: with a 3-character key, positions 1 to 3 use characters 1
                ' to 3, position 4 uses 4 Mod 3 + 1 = 2, 5 uses 3, 6 uses 1; EncryptStr uses the
                ' same rule, so the two stay inverses.
                If i > CodeLen Then b = Asc(Mid(P, ((i Mod CodeLen)) + 1, 1)) Else b = Asc(Mid(P, i, 1))
                ' Example: code 8 with key code 100 gives 8 - 100 - 64 = -156, which wraps to 100.
                A = A - b - 64
                If Math.Sign(A) = -1 Then A = 256 + A
                UnEncrypt = UnEncrypt & Chr(A)
            Next
        Else
            UnEncrypt = S
        End If
        Return UnEncrypt
    End Function
    Function EncryptStr(ByVal S$, ByVal P$) As String
        Dim i As Integer, A%, b%, Encrypt$, codeLen%
        codeLen = Len(P)
        If codeLen > 0 Then
            For i = 1 To Len(S)
                A = Asc(Mid(S, i, 1))
                If i > codeLen Then
                    b = Asc(Mid(P, ((i Mod codeLen)) + 1, 1))
                Else
                    b = Asc(Mid(P, i, 1))
                End If
                ' Example: code 100 with key code 100 gives 264, which wraps to 8; decryption
                ' turns 8 back into 100.
                A = A + b + 64
                If A > 255 Then A = A - 256
                Encrypt = Encrypt & Chr(A)
            Next
        Else
            Encrypt = S
        End If
        Return Encrypt
    End Function

#End Region

#Region "SE Carga el Form 1"
    ''' <summary>
    ''' The DLL licence is set before GetSerialNumber(0) is read; the user sends the serial followed
    ''' by a "$".
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim SerialNumber As String = "CLAVE_LICENCIA_DLL"
        SetLicenseKey(SerialNumber)
        serie.Text = "Código a enviar: " & GetSerialNumber(0) & "$"
    End Sub
#End Region

    Private Sub cancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cancelar.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Choosing Yes records the install date and opens the next form, but never writes an ID value.
    ''' </summary>
    Private Sub demo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles demo.Click
        Dim msg As String
        msg = String.Format("Su versión será terminada, por loque el programa dejara de funcionar." & vbNewLine & "Usted podrá seguir usando nuestros servicios, pero se verán limitados a uso estándar.")
        If (MessageBox.Show(msg, "", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes) Then
            CrearLlave()
            GuardaKey()
            GUIPrincipal.Cargaactualizar.Show()
            Me.Close()
        End If
    End Sub

    Private Sub registrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ok.Click
        'Busca archivo la llave en formato texto
        buscar.Filter = ("archivo de texto|*.txt")
        buscar.ShowDialog()
        Dim Arc = buscar.FileName
        ' An empty file name ends the handler without changing anything.
        If Arc <> "" Then
            ' From here on, any failing statement is skipped and execution continues with the next
            ' one.
            On Error Resume Next
            Dim sr As New IO.StreamReader(Arc)
            Dim numerolineal, lectura As String
            numerolineal = sr.ReadLine.ToString
            strkey = numerolineal
            sr.Close()
            Dim keyDecrypt = UnEncryptStr(numerolineal, "CLAVE_ARCHIVO_LICENCIA")
            ' Drops the last 30 decrypted characters; for a 40-character result the first 10
            ' remain and are compared with the disk serial.
            lectura = keyDecrypt.Substring(0, Len(keyDecrypt) - 30)
            ' Uses the same drive index 0 as Form1_Load, so a key only matches the code shown on
            ' this form.
            If lectura = GetSerialNumber(0) Then
                ' GuardaKey must run before GenerarLlave so that the registry key exists when the
                ' ID is written.
                GuardaKey()
                GenerarLlave()
                GUIPrincipal.Cargaentrar.Show()
                Me.Close()
                MessageBox.Show("Operación Registrada." & vbNewLine & "Felicitaciones, Usted ahora puedes sumergirse como desarrollador de Alto Nivel en un Exquisito Mundo de Posibilidades.", "PelbeTia", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                MessageBox.Show("La clave que Registro NO corresponde al PC Actual." & vbNewLine & "Si conservas problemas por favor revise en: http://licencias.example/", "PelbeTia", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If

    End Sub

End Class
