Option Strict On
Option Explicit On

Namespace My.Resources

    ''' <summary>
    ''' The project's images and font name. The original pictures are not in the source:
    ''' each image is a blank placeholder.
    ''' </summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources
        Private Function Blanco() As Global.System.Drawing.Bitmap
            Return New Global.System.Drawing.Bitmap(16, 16)
        End Function

        Friend ReadOnly Property NombreFont As String = "Microsoft Sans Serif"
        Friend ReadOnly Property BAJAR As Global.System.Drawing.Bitmap = Blanco()
        Friend ReadOnly Property BUSCA As Global.System.Drawing.Bitmap = Blanco()
        Friend ReadOnly Property BUSCAR As Global.System.Drawing.Bitmap = Blanco()
        Friend ReadOnly Property CALEN As Global.System.Drawing.Bitmap = Blanco()
        Friend ReadOnly Property CALENDARIO As Global.System.Drawing.Bitmap = Blanco()
        Friend ReadOnly Property CLIENT As Global.System.Drawing.Bitmap = Blanco()
        Friend ReadOnly Property EFECTIVO1 As Global.System.Drawing.Bitmap = Blanco()
        Friend ReadOnly Property IMPRIME As Global.System.Drawing.Bitmap = Blanco()
        Friend ReadOnly Property PelbeTia1 As Global.System.Drawing.Bitmap = Blanco()
        Friend ReadOnly Property USUARIO As Global.System.Drawing.Bitmap = Blanco()
        Friend ReadOnly Property _1335390213_001_01 As Global.System.Drawing.Bitmap = Blanco()
        Friend ReadOnly Property _1342665720_unlock As Global.System.Drawing.Bitmap = Blanco()
        Friend ReadOnly Property _1342666189_user As Global.System.Drawing.Bitmap = Blanco()
        Friend ReadOnly Property _1345072604_Security2 As Global.System.Drawing.Bitmap = Blanco()
        Friend ReadOnly Property _1345072718_unlock As Global.System.Drawing.Bitmap = Blanco()
        Friend ReadOnly Property _1347246140_ChronologicalReview As Global.System.Drawing.Bitmap = Blanco()
        Friend ReadOnly Property _1347246140_ChronologicalReview1 As Global.System.Drawing.Bitmap = Blanco()
        Friend ReadOnly Property _1352154596_Office_Excel_icon As Global.System.Drawing.Bitmap = Blanco()
        Friend ReadOnly Property _1354814166_barcode As Global.System.Drawing.Bitmap = Blanco()
        Friend ReadOnly Property _1358046171_US_dollar As Global.System.Drawing.Bitmap = Blanco()
        Friend ReadOnly Property _1360796070_editcopy As Global.System.Drawing.Bitmap = Blanco()
        Friend ReadOnly Property _date As Global.System.Drawing.Bitmap = Blanco()
        Friend ReadOnly Property _folde_open As Global.System.Drawing.Bitmap = Blanco()
        Friend ReadOnly Property aceptar As Global.System.Drawing.Bitmap = Blanco()
        Friend ReadOnly Property application_delete1 As Global.System.Drawing.Bitmap = Blanco()
        Friend ReadOnly Property application_side_boxes As Global.System.Drawing.Bitmap = Blanco()
        Friend ReadOnly Property can As Global.System.Drawing.Bitmap = Blanco()
        Friend ReadOnly Property dolares As Global.System.Drawing.Bitmap = Blanco()
        Friend ReadOnly Property encabezado2 As Global.System.Drawing.Bitmap = Blanco()
        Friend ReadOnly Property fondo As Global.System.Drawing.Bitmap = Blanco()
        Friend ReadOnly Property fonfo_grande1 As Global.System.Drawing.Bitmap = Blanco()
        Friend ReadOnly Property money As Global.System.Drawing.Bitmap = Blanco()
        Friend ReadOnly Property note As Global.System.Drawing.Bitmap = Blanco()
        Friend ReadOnly Property page As Global.System.Drawing.Bitmap = Blanco()
        Friend ReadOnly Property tag_blue_delete As Global.System.Drawing.Bitmap = Blanco()
        Friend ReadOnly Property tarjeta As Global.System.Drawing.Bitmap = Blanco()
        Friend ReadOnly Property time As Global.System.Drawing.Bitmap = Blanco()
        Friend ReadOnly Property user_green As Global.System.Drawing.Bitmap = Blanco()
        Friend ReadOnly Property vales As Global.System.Drawing.Bitmap = Blanco()
    End Module

    ''' <summary>
    ''' Strings of the hidden table, served by the stand-in Cadenas: they decode to nothing.
    ''' </summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module globales
        Friend ReadOnly Property G136 As String = Global.PelbeTia.Cadenas.Texto(136)
        Friend ReadOnly Property G281 As String = Global.PelbeTia.Cadenas.Texto(281)
        Friend ReadOnly Property G815 As String = Global.PelbeTia.Cadenas.Texto(815)
        Friend ReadOnly Property G824 As String = Global.PelbeTia.Cadenas.Texto(824)
        Friend ReadOnly Property G844 As String = Global.PelbeTia.Cadenas.Texto(844)
        Friend ReadOnly Property G889 As String = Global.PelbeTia.Cadenas.Texto(889)
        Friend ReadOnly Property G1416 As String = Global.PelbeTia.Cadenas.Texto(1416)
        Friend ReadOnly Property G2407 As String = Global.PelbeTia.Cadenas.Texto(2407)
        Friend ReadOnly Property G2438 As String = Global.PelbeTia.Cadenas.Texto(2438)
        Friend ReadOnly Property G2499 As String = Global.PelbeTia.Cadenas.Texto(2499)
        Friend ReadOnly Property G2520 As String = Global.PelbeTia.Cadenas.Texto(2520)
        Friend ReadOnly Property G2648 As String = Global.PelbeTia.Cadenas.Texto(2648)
        Friend ReadOnly Property G2798 As String = Global.PelbeTia.Cadenas.Texto(2798)
        Friend ReadOnly Property G3689 As String = Global.PelbeTia.Cadenas.Texto(3689)
        Friend ReadOnly Property G7468 As String = Global.PelbeTia.Cadenas.Texto(7468)
        Friend ReadOnly Property G7607 As String = Global.PelbeTia.Cadenas.Texto(7607)
        Friend ReadOnly Property G7718 As String = Global.PelbeTia.Cadenas.Texto(7718)
        Friend ReadOnly Property G11388 As String = Global.PelbeTia.Cadenas.Texto(11388)
        Friend ReadOnly Property G13009 As String = Global.PelbeTia.Cadenas.Texto(13009)
        Friend ReadOnly Property G102389 As String = Global.PelbeTia.Cadenas.Texto(102389)
        Friend ReadOnly Property G102398 As String = Global.PelbeTia.Cadenas.Texto(102398)
    End Module
End Namespace
