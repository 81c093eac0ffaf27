Option Strict On
Option Explicit On

Namespace My.Resources

    ''' <summary>The program's images (blank placeholders where the art is missing).</summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("CYVELIA.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend Property Culture() As Global.System.Globalization.CultureInfo

        Private Function Imagem(ByVal nome As String) As Global.System.Drawing.Bitmap
            Return CType(ResourceManager.GetObject(nome, Culture), Global.System.Drawing.Bitmap)
        End Function

        Friend ReadOnly Property Amarelo() As Global.System.Drawing.Bitmap
            Get
                Return Imagem("Amarelo")
            End Get
        End Property

        Friend ReadOnly Property Azul() As Global.System.Drawing.Bitmap
            Get
                Return Imagem("Azul")
            End Get
        End Property

        Friend ReadOnly Property Real() As Global.System.Drawing.Bitmap
            Get
                Return Imagem("Real")
            End Get
        End Property

        Friend ReadOnly Property TallaBex() As Global.System.Drawing.Bitmap
            Get
                Return Imagem("TallaBex")
            End Get
        End Property

        Friend ReadOnly Property Verde() As Global.System.Drawing.Bitmap
            Get
                Return Imagem("Verde")
            End Get
        End Property

        Friend ReadOnly Property Vermelho() As Global.System.Drawing.Bitmap
            Get
                Return Imagem("Vermelho")
            End Get
        End Property

        Friend ReadOnly Property _678092_sign_add_128() As Global.System.Drawing.Bitmap
            Get
                Return Imagem("_678092_sign_add_128")
            End Get
        End Property

        Friend ReadOnly Property accept() As Global.System.Drawing.Bitmap
            Get
                Return Imagem("accept")
            End Get
        End Property

        Friend ReadOnly Property accept1() As Global.System.Drawing.Bitmap
            Get
                Return Imagem("accept1")
            End Get
        End Property

        Friend ReadOnly Property add_home() As Global.System.Drawing.Bitmap
            Get
                Return Imagem("add_home")
            End Get
        End Property

        Friend ReadOnly Property aprovadofinanceiro() As Global.System.Drawing.Bitmap
            Get
                Return Imagem("aprovadofinanceiro")
            End Get
        End Property

        Friend ReadOnly Property aprovadofinparcial() As Global.System.Drawing.Bitmap
            Get
                Return Imagem("aprovadofinparcial")
            End Get
        End Property

        Friend ReadOnly Property aprovadosv() As Global.System.Drawing.Bitmap
            Get
                Return Imagem("aprovadosv")
            End Get
        End Property

        Friend ReadOnly Property aprovar_32x32() As Global.System.Drawing.Bitmap
            Get
                Return Imagem("aprovar_32x32")
            End Get
        End Property

        Friend ReadOnly Property arrow_right() As Global.System.Drawing.Bitmap
            Get
                Return Imagem("arrow_right")
            End Get
        End Property

        Friend ReadOnly Property atualizar_32_32() As Global.System.Drawing.Bitmap
            Get
                Return Imagem("atualizar_32_32")
            End Get
        End Property

        Friend ReadOnly Property backright() As Global.System.Drawing.Bitmap
            Get
                Return Imagem("backright")
            End Get
        End Property

        Friend ReadOnly Property bloggif_586a684337576() As Global.System.Drawing.Bitmap
            Get
                Return Imagem("bloggif_586a684337576")
            End Get
        End Property

        Friend ReadOnly Property broom() As Global.System.Drawing.Bitmap
            Get
                Return Imagem("broom")
            End Get
        End Property

        Friend ReadOnly Property clock() As Global.System.Drawing.Bitmap
            Get
                Return Imagem("clock")
            End Get
        End Property

        Friend ReadOnly Property delete() As Global.System.Drawing.Bitmap
            Get
                Return Imagem("delete")
            End Get
        End Property

        Friend ReadOnly Property delete1() As Global.System.Drawing.Bitmap
            Get
                Return Imagem("delete1")
            End Get
        End Property

        Friend ReadOnly Property edit() As Global.System.Drawing.Bitmap
            Get
                Return Imagem("edit")
            End Get
        End Property

        Friend ReadOnly Property em_anexo() As Global.System.Drawing.Bitmap
            Get
                Return Imagem("em_anexo")
            End Get
        End Property

        Friend ReadOnly Property eraser() As Global.System.Drawing.Bitmap
            Get
                Return Imagem("eraser")
            End Get
        End Property

        Friend ReadOnly Property google_docs() As Global.System.Drawing.Bitmap
            Get
                Return Imagem("google_docs")
            End Get
        End Property

        Friend ReadOnly Property icon_add() As Global.System.Drawing.Bitmap
            Get
                Return Imagem("icon_add")
            End Get
        End Property

        Friend ReadOnly Property key16x16() As Global.System.Drawing.Bitmap
            Get
                Return Imagem("key16x16")
            End Get
        End Property

        Friend ReadOnly Property left_arrow() As Global.System.Drawing.Bitmap
            Get
                Return Imagem("left_arrow")
            End Get
        End Property

        Friend ReadOnly Property limpar30x30() As Global.System.Drawing.Bitmap
            Get
                Return Imagem("limpar30x30")
            End Get
        End Property

        Friend ReadOnly Property lock2() As Global.System.Drawing.Bitmap
            Get
                Return Imagem("lock2")
            End Get
        End Property

        Friend ReadOnly Property logo_sistema() As Global.System.Drawing.Bitmap
            Get
                Return Imagem("logo_sistema")
            End Get
        End Property

        Friend ReadOnly Property logout1() As Global.System.Drawing.Bitmap
            Get
                Return Imagem("logout1")
            End Get
        End Property

        Friend ReadOnly Property mail1() As Global.System.Drawing.Bitmap
            Get
                Return Imagem("mail1")
            End Get
        End Property

        Friend ReadOnly Property mail_send1() As Global.System.Drawing.Bitmap
            Get
                Return Imagem("mail_send1")
            End Get
        End Property

        Friend ReadOnly Property money_bag1() As Global.System.Drawing.Bitmap
            Get
                Return Imagem("money_bag1")
            End Get
        End Property

        Friend ReadOnly Property note_book1() As Global.System.Drawing.Bitmap
            Get
                Return Imagem("note_book1")
            End Get
        End Property

        Friend ReadOnly Property paste1() As Global.System.Drawing.Bitmap
            Get
                Return Imagem("paste1")
            End Get
        End Property

        Friend ReadOnly Property pen() As Global.System.Drawing.Bitmap
            Get
                Return Imagem("pen")
            End Get
        End Property

        Friend ReadOnly Property pendente() As Global.System.Drawing.Bitmap
            Get
                Return Imagem("pendente")
            End Get
        End Property

        Friend ReadOnly Property printer() As Global.System.Drawing.Bitmap
            Get
                Return Imagem("printer")
            End Get
        End Property

        Friend ReadOnly Property printer__1_() As Global.System.Drawing.Bitmap
            Get
                Return Imagem("printer__1_")
            End Get
        End Property

        Friend ReadOnly Property refresh() As Global.System.Drawing.Bitmap
            Get
                Return Imagem("refresh")
            End Get
        End Property

        Friend ReadOnly Property refresh1() As Global.System.Drawing.Bitmap
            Get
                Return Imagem("refresh1")
            End Get
        End Property

        Friend ReadOnly Property repeat() As Global.System.Drawing.Bitmap
            Get
                Return Imagem("repeat")
            End Get
        End Property

        Friend ReadOnly Property reprovado() As Global.System.Drawing.Bitmap
            Get
                Return Imagem("reprovado")
            End Get
        End Property

        Friend ReadOnly Property reprovar_32x32() As Global.System.Drawing.Bitmap
            Get
                Return Imagem("reprovar_32x32")
            End Get
        End Property

        Friend ReadOnly Property sair16x16() As Global.System.Drawing.Bitmap
            Get
                Return Imagem("sair16x16")
            End Get
        End Property

        Friend ReadOnly Property sair30x30() As Global.System.Drawing.Bitmap
            Get
                Return Imagem("sair30x30")
            End Get
        End Property

        Friend ReadOnly Property salvar30x30() As Global.System.Drawing.Bitmap
            Get
                Return Imagem("salvar30x30")
            End Get
        End Property

        Friend ReadOnly Property save_16() As Global.System.Drawing.Bitmap
            Get
                Return Imagem("save_16")
            End Get
        End Property

        Friend ReadOnly Property search() As Global.System.Drawing.Bitmap
            Get
                Return Imagem("search")
            End Get
        End Property

        Friend ReadOnly Property search1() As Global.System.Drawing.Bitmap
            Get
                Return Imagem("search1")
            End Get
        End Property

        Friend ReadOnly Property search2() As Global.System.Drawing.Bitmap
            Get
                Return Imagem("search2")
            End Get
        End Property

        Friend ReadOnly Property settings() As Global.System.Drawing.Bitmap
            Get
                Return Imagem("settings")
            End Get
        End Property

        Friend ReadOnly Property shut_down() As Global.System.Drawing.Bitmap
            Get
                Return Imagem("shut_down")
            End Get
        End Property

        Friend ReadOnly Property star_full() As Global.System.Drawing.Bitmap
            Get
                Return Imagem("star_full")
            End Get
        End Property

        Friend ReadOnly Property user() As Global.System.Drawing.Bitmap
            Get
                Return Imagem("user")
            End Get
        End Property

        Friend ReadOnly Property verificar_32_32() As Global.System.Drawing.Bitmap
            Get
                Return Imagem("verificar_32_32")
            End Get
        End Property

        Friend ReadOnly Property whatsapp() As Global.System.Drawing.Bitmap
            Get
                Return Imagem("whatsapp")
            End Get
        End Property
    End Module
End Namespace
