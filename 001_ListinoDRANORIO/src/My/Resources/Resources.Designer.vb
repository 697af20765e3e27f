Option Strict On
Option Explicit On


Namespace My.Resources
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "15.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),  _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()>  _
    Friend Module Resources
        
        Private resourceMan As Global.System.Resources.ResourceManager
        
        Private resourceCulture As Global.System.Globalization.CultureInfo
        
        '<summary>
        '  Restituisce l'istanza di ResourceManager nella cache utilizzata da questa classe.
        '</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("Listino_DRANORIO.Resources", GetType(Resources).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property
        
        '<summary>
        '  Esegue l'override della proprietà CurrentUICulture del thread corrente per tutte le
        '  ricerche di risorse eseguite utilizzando questa classe di risorse fortemente tipizzata.
        '</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set
                resourceCulture = value
            End Set
        End Property
        
        Friend ReadOnly Property bifunemotereindipendente() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bifunemotereindipendente", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property bifunemotereindipendenteBN() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bifunemotereindipendenteBN", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property bifunePdP() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bifunePdP", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property bifunePdPBN() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bifunePdPBN", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property Carrelliforestali() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Carrelliforestali", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property CarrelliforestaliBN() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("CarrelliforestaliBN", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property ciipatricimotoreindipendente() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ciipatricimotoreindipendente", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property ciipatricimotoreindipendente1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ciipatricimotoreindipendente1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property ciipatricimotoreindipendenteBN() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ciipatricimotoreindipendenteBN", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property Cippatrici() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Cippatrici", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property CippatriciBN() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("CippatriciBN", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property cippatriciPdP() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("cippatriciPdP", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property cippatriciPdP1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("cippatriciPdP1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property cippatriciPdPBN() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("cippatriciPdPBN", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property decespugliatoriforestali() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("decespugliatoriforestali", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property decespugliatoriforestaliBN() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("decespugliatoriforestaliBN", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property Forwarder() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Forwarder", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property ForwarderBN() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ForwarderBN", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property grucavobifune() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("grucavobifune", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property grucavobifuneBN() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("grucavobifuneBN", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property grucavotrifune() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("grucavotrifune", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property grucavotrifuneBN() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("grucavotrifuneBN", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property gruforestalibracciodrittoBN() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("gruforestalibracciodrittoBN", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property gruforestalibracciotelescopico() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("gruforestalibracciotelescopico", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property gruforestalibracciotelescopicoBN() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("gruforestalibracciotelescopicoBN", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property gruforestalibracciotelescopicoBN1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("gruforestalibracciotelescopicoBN1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property gruforestalibracciotelescopicoBN2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("gruforestalibracciotelescopicoBN2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property Gruforestaliidraulichebraccioarticolato() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Gruforestaliidraulichebraccioarticolato", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property Gruforestaliidraulichebraccioarticolato1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Gruforestaliidraulichebraccioarticolato1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property GruforestaliidraulichebraccioarticolatoBN() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("GruforestaliidraulichebraccioarticolatoBN", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property GruforestaliidraulichebraccioarticolatoBN1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("GruforestaliidraulichebraccioarticolatoBN1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property gruforestaliripiegamentoz() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("gruforestaliripiegamentoz", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property gruforestaliripiegamentozBN() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("gruforestaliripiegamentozBN", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property gruforestaliripiegamentozBN1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("gruforestaliripiegamentozBN1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property LogoPSR_2014_2020_completo_orizzontale() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("LogoPSR_2014_2020_completo_orizzontale", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property LogoPSR_2014_2020_completo_orizzontaleJPG() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("LogoPSR_2014_2020_completo_orizzontaleJPG", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property LogoPSR_2014_2020_completo_orizzontaleJPG1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("LogoPSR_2014_2020_completo_orizzontaleJPG1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property minivericelli() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("minivericelli", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property minivericelliBN() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("minivericelliBN", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property motosegheprofessionali() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("motosegheprofessionali", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property motosegheprofessionaliBN() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("motosegheprofessionaliBN", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property pinzepertronchi() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pinzepertronchi", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property pinzepertronchiBN() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pinzepertronchiBN", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property Rimorchiforestali1assemotrice() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Rimorchiforestali1assemotrice", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property Rimorchiforestali1assemotriceBN() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Rimorchiforestali1assemotriceBN", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property Rimorchiforestali2assi1motore() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Rimorchiforestali2assi1motore", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property Rimorchiforestali2assi1motoreBN() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Rimorchiforestali2assi1motoreBN", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property Rimorchiforestali2assimotrici() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Rimorchiforestali2assimotrici", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property Rimorchiforestali2assimotriciBN() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Rimorchiforestali2assimotriciBN", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property Rimorchiforestali4Assimotrici() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Rimorchiforestali4Assimotrici", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property Rimorchiforestali4AssimotriciBN() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Rimorchiforestali4AssimotriciBN", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property rimorchiforestaliassinonmotrici1aase() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("rimorchiforestaliassinonmotrici1aase", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property rimorchiforestaliassinonmotrici1aaseBN() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("rimorchiforestaliassinonmotrici1aaseBN", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property rimorchiforestalinonmotrici2assi() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("rimorchiforestalinonmotrici2assi", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property rimorchiforestalinonmotrici2assiBN() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("rimorchiforestalinonmotrici2assiBN", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property Rimorchiforestalinonmotrici4assi() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Rimorchiforestalinonmotrici4assi", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property Rimorchiforestalinonmotrici4assiBN() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Rimorchiforestalinonmotrici4assiBN", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property TesteHarvester() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("TesteHarvester", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property TesteHarvesterBN() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("TesteHarvesterBN", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property testeharvestercingoli() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("testeharvestercingoli", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property testeharvestercingoliBN() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("testeharvestercingoliBN", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property vericelli() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("vericelli", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property vericelliBN() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("vericelliBN", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
