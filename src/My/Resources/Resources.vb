Option Strict On
Option Explicit On


Namespace My.Resources

    ''' <summary>
    ''' The program's pictures (blank placeholders) and the template measurement file, read from
    ''' Resources.resx.
    ''' </summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources
        ''' <summary>
        ''' Cached manager shared by every getter in this module; it stays Nothing until the
        ''' ResourceManager property first runs, then holds the instance built there, so later reads
        ''' skip construction.
        ''' </summary>
        Private resourceMan As Global.System.Resources.ResourceManager

        ''' <summary>
        ''' Single entry point for all lookups: Picture and Measurements both go through it, so
        ''' every key below is resolved against the resource set named here.
        ''' </summary>
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    ' Resources are looked up under the base name IXNEBEX.Resources in the
                    ' assembly that contains this module; if that embedded set is renamed or
                    ' missing, GetObject throws MissingManifestResourceException rather than
                    ' returning Nothing.
                    resourceMan = New Global.System.Resources.ResourceManager("IXNEBEX.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        ''' <summary>
        ''' Turns a resource key into a Bitmap for all the picture properties: GetObject returns the
        ''' entry for the current UI culture, falling back to the neutral one, and CType casts it; a
        ''' key with no entry comes back as Nothing, while an entry that is not a Bitmap raises
        ''' InvalidCastException.
        ''' </summary>
        Private Function Picture(ByVal name As String) As Global.System.Drawing.Bitmap
            Return CType(ResourceManager.GetObject(name), Global.System.Drawing.Bitmap)
        End Function

        Friend ReadOnly Property Measurements() As Byte()
            Get
                ' The template measurement file is stored as a binary entry, so it is cast to a
                ' byte array rather than read as text; an absent key gives Nothing, which callers
                ' must handle before using the bytes.
                Return CType(ResourceManager.GetObject("Measurements"), Byte())
            End Get
        End Property

        Friend ReadOnly Property Crystal_Clear_action_info() As Global.System.Drawing.Bitmap
            Get
                ' Each picture property passes a key identical to its own name; the match is
                ' case-sensitive, so renaming only the property or only the resx entry leaves the
                ' getter returning Nothing.
                Return Picture("Crystal_Clear_action_info")
            End Get
        End Property

        Friend ReadOnly Property Crystal_Clear_app_package_settings() As Global.System.Drawing.Bitmap
            Get
                Return Picture("Crystal_Clear_app_package_settings")
            End Get
        End Property

        Friend ReadOnly Property Crystal_package_utilities() As Global.System.Drawing.Bitmap
            Get
                Return Picture("Crystal_package_utilities")
            End Get
        End Property

        Friend ReadOnly Property Exit1() As Global.System.Drawing.Bitmap
            Get
                Return Picture("Exit1")
            End Get
        End Property

        Friend ReadOnly Property Nuvola_apps_kmplot() As Global.System.Drawing.Bitmap
            Get
                Return Picture("Nuvola_apps_kmplot")
            End Get
        End Property

        Friend ReadOnly Property Nuvola_apps_locale() As Global.System.Drawing.Bitmap
            Get
                Return Picture("Nuvola_apps_locale")
            End Get
        End Property

        Friend ReadOnly Property Save() As Global.System.Drawing.Bitmap
            Get
                Return Picture("Save")
            End Get
        End Property

        Friend ReadOnly Property bconfig_down() As Global.System.Drawing.Bitmap
            Get
                Return Picture("bconfig_down")
            End Get
        End Property

        ''' <summary>
        ''' The bconfig, close and min keys each come in down, normal and over variants; every
        ''' variant is a separate entry fetched on its own call, with nothing shared between them.
        ''' </summary>
        Friend ReadOnly Property bconfig_normal() As Global.System.Drawing.Bitmap
            Get
                Return Picture("bconfig_normal")
            End Get
        End Property

        Friend ReadOnly Property bconfig_over() As Global.System.Drawing.Bitmap
            Get
                Return Picture("bconfig_over")
            End Get
        End Property

        Friend ReadOnly Property close_down() As Global.System.Drawing.Bitmap
            Get
                Return Picture("close_down")
            End Get
        End Property

        Friend ReadOnly Property close_normal() As Global.System.Drawing.Bitmap
            Get
                Return Picture("close_normal")
            End Get
        End Property

        Friend ReadOnly Property close_over() As Global.System.Drawing.Bitmap
            Get
                Return Picture("close_over")
            End Get
        End Property

        Friend ReadOnly Property languages() As Global.System.Drawing.Bitmap
            Get
                Return Picture("languages")
            End Get
        End Property

        Friend ReadOnly Property mainProject1() As Global.System.Drawing.Bitmap
            Get
                Return Picture("mainProject1")
            End Get
        End Property

        Friend ReadOnly Property mainProject2() As Global.System.Drawing.Bitmap
            Get
                Return Picture("mainProject2")
            End Get
        End Property

        Friend ReadOnly Property min_down() As Global.System.Drawing.Bitmap
            Get
                Return Picture("min_down")
            End Get
        End Property

        Friend ReadOnly Property min_normal() As Global.System.Drawing.Bitmap
            Get
                Return Picture("min_normal")
            End Get
        End Property

        Friend ReadOnly Property min_over() As Global.System.Drawing.Bitmap
            Get
                Return Picture("min_over")
            End Get
        End Property

        Friend ReadOnly Property spreadsheet() As Global.System.Drawing.Bitmap
            Get
                Return Picture("spreadsheet")
            End Get
        End Property

        Friend ReadOnly Property wskaznik() As Global.System.Drawing.Bitmap
            Get
                ' As with every picture here, nothing is cached at this level: each read calls
                ' GetObject again for the wskaznik entry.
                Return Picture("wskaznik")
            End Get
        End Property
    End Module
End Namespace
