Imports PelbeTia

''' <summary>
''' Inventory, departments, taxes, offers, clients and sales charts (issue 7): each job run on its
''' form, with the rows it needs laid in the test database.
''' </summary>
Public Class InvTests

    ''' <summary>Closes each message box the job shows and keeps its caption and text.</summary>
    Private Shared Avisos As New List(Of String)
    Private Shared WithEvents Reloj As New System.Windows.Forms.Timer With {.Interval = 100, .Enabled = True}

    Private Shared Sub Reloj_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Reloj.Tick
        For Each m In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.GetType().Name = "MessageBoxForm").ToList()
            Dim texto = m.GetType().GetFields(Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Where(Function(c) c.FieldType Is GetType(String)).Select(Function(c) "" & c.GetValue(m))
            Avisos.Add(m.Text & ": " & String.Join("|", texto))
            m.Close()
        Next
    End Sub

    Private Shared ReadOnly Property F As PelbeTia.My.MyProject.MyForms
        Get
            Return PelbeTia.My.MyProject.Forms
        End Get
    End Property

    <Fact>
    Public Sub AgregarDepartamento()
        Vaciar("departamento")
        Ejecutar("INSERT INTO departamento (nombre) VALUES ('LACTEOS')")
        F.departamentos.Show()
        F.departamento_agregar.Show()
        F.departamento_agregar.departamento.Text = "FRUTAS"
        F.departamento_agregar.ok.PerformClick()
        Assert.Equal("FRUTAS", Valor("SELECT nombre FROM departamento WHERE nombre<>'LACTEOS'"))
        Assert.Equal("FRUTAS", F.departamentos.TableDepartamento.Rows(0).Cells(0).Value)
        F.departamentos.Close()
    End Sub

    <Fact>
    Public Sub AgregarImpuesto()
        Vaciar("impuesto")
        F.impuesto_2.Show()
        F.imuesto_agregar.Show()
        F.imuesto_agregar.impuesto.Text = "IVA"
        F.imuesto_agregar.porcentaje.Value = 16
        F.imuesto_agregar.ok.PerformClick()
        Assert.Equal(0.16D, CDec(Valor("SELECT imp_porciento FROM impuesto WHERE imp_nombre='IVA'")))
        Assert.Equal("IVA", F.impuesto_2.impuesto.Rows(0).Cells(1).Value)
        F.impuesto_2.Close()
    End Sub
End Class
