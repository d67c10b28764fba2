Option Strict On
Option Explicit On

Namespace My.Resources
    
    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0"), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(), _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        '''<summary>
        '''  Returns the cached ResourceManager instance used by this class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("NumbersForLotto.Resources", GetType(Resources).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property

        '''<summary>
        '''  Overrides the current thread's CurrentUICulture property for all
        '''  resource lookups using this strongly typed resource class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set(ByVal value As Global.System.Globalization.CultureInfo)
                resourceCulture = value
            End Set
        End Property

        '''<summary>
        '''  Cerca una stringa localizzata simile a {\rtf1\ansi\ansicpg1252\deff0\deflang1040{\fonttbl{\f0\fswiss\fprq2\fcharset0 Microsoft Sans Serif;}}
        '''{\colortbl ;\red255\green255\blue255;}
        '''{\*\generator Msftedit 5.41.15.1515;}\viewkind4\uc1\pard\qc\fs40\b\f0 Appunti\b0\fs17\par
        '''}
        '''.
        '''</summary>
        Friend ReadOnly Property Appunti() As String
            Get
                Return ResourceManager.GetString("Appunti", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property BandieraItaliana1s3025() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("BandieraItaliana1s3025", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Bari_301() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Bari_301", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Bari3025() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Bari3025", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Cagliari_2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Cagliari_2", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Firenze_2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Firenze_2", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Genova_2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Genova_2", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property HTTP2020() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("HTTP2020", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Img_Stop() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Img_Stop", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Milano_2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Milano_2", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Napoli_2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Napoli_2", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Roma_2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Roma_2", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Cerca una stringa localizzata simile a Ruota_di__Napoli__dalla_data_di___2012_09_15__by_Ultimo.
        '''</summary>
        Friend ReadOnly Property Ruota_di___Napoli__dalla_data_di___2012_09_15__by_Ultimo() As String
            Get
                Return ResourceManager.GetString("Ruota_di___Napoli__dalla_data_di___2012_09_15__by_Ultimo", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Sicilia2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Sicilia2", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Cerca una stringa localizzata simile a {\rtf1\ansi\ansicpg1252\deff0\deflang1040{\fonttbl{\f0\fswiss\fprq2\fcharset0 Microsoft Sans Serif;}}
        '''{\colortbl ;\red255\green255\blue255;}
        '''{\*\generator Msftedit 5.41.15.1515;}\viewkind4\uc1\pard\qc\b\f0 Storico 01\b0\par
        '''oggi.
        '''</summary>
        Friend ReadOnly Property storico01_oggi() As String
            Get
                Return ResourceManager.GetString("storico01_oggi", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Torino() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Torino", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Cerca una risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Venezia_2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Venezia_2", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
