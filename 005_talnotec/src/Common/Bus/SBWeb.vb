' Maps a file extension to a MIME type string. The one shared function first cleans its argument
' by removing leading dots and lowercasing it. It then runs the result through a single Select
' Case whose labels are bare lowercase extensions. Each recognized extension yields a fixed
' string, and anything unrecognized, including an empty argument, falls through to
' application/x-download. No state is kept between calls, so calls are independent of one another
' and of their order.
Imports System.Web


Imports System.Web.HttpContext

Namespace Common.Bus

''' <summary>
''' GetMIMEType is Shared, so callers invoke it on the class directly without creating an instance.
''' </summary>
Public Class SBWeb

    ''' <summary>
    ''' Expects only the extension, with or without leading dots, not a whole file name:
    ''' "report.pdf" keeps its inner dot after trimming, matches no label and returns
    ''' application/x-download. A Nothing argument throws NullReferenceException at the TrimStart
    ''' call, because nothing checks for it first. The result is never Nothing, since every branch,
    ''' Case Else included, assigns nMIMEType.
    ''' </summary>
    Public Shared Function GetMIMEType(ByVal vFileExtension As String) As String
        'Microsoft MIME type usermanual
        'https://technet.microsoft.com/en-us/library/cc779629%28WS.10%29.aspx

        'MIMEType() December 2016 from https://www.sitepoint.com/web-foundations/mime-types-complete-list/

        'MIMEType() September 2023 from https://en.wikipedia.org/wiki/Media_type

        Dim nMIMEType As String


        ' TrimStart removes every leading dot, not just one, so ".pdf", "..pdf" and "pdf" all
        ' become "pdf". Dots or spaces elsewhere are kept, so "pdf " with a trailing space matches
        ' nothing. An argument of "." or "" becomes empty and ends up in Case Else.
        vFileExtension = vFileExtension.TrimStart(".")
        ' Lowercasing is what makes the lookup case-insensitive: ".JPG" becomes "jpg" and returns
        ' image/jpeg. Any new Case label must therefore be written in lowercase to match the
        ' lowercased value.
        vFileExtension = vFileExtension.ToLower
        Dim MIMEType As String = vFileExtension

        ' Select Case runs the first label equal to the value and skips the rest, so a second Case
        ' repeating an extension already listed would never run. The labels are kept in
        ' alphabetical order, which makes such repeats easy to spot. Because every label here is a
        ' distinct string, reordering them would not change any result.
        Select Case MIMEType

            ' Several extensions share one type: ai, eps and ps all map to application/postscript,
            ' and aif, aifc and aiff all map to audio/x-aiff. The returned string alone therefore
            ' does not tell a caller which extension was given.
            Case "ai"
                nMIMEType = "application/postscript"

            Case "aif"
                nMIMEType = "audio/x-aiff"

            Case "aifc"
                nMIMEType = "audio/x-aiff"

            Case "aiff"
                nMIMEType = "audio/x-aiff"

            Case "asc"
                nMIMEType = "text/plain"

            Case "atom"
                nMIMEType = "application/atom+xml"

            Case "au"
                nMIMEType = "audio/basic"

            Case "avi"
                nMIMEType = "video/x-msvideo"

            Case "bcpio"
                nMIMEType = "application/x-bcpio"

            ' Binary formats such as bin, class, dll, dmg, dms, exe, lha, lzh and so return the
            ' generic application/octet-stream rather than the application/x-download fallback.
            Case "bin"
                nMIMEType = "application/octet-stream"

            Case "bmp"
                nMIMEType = "image/bmp"

            Case "cdf"
                nMIMEType = "application/x-netcdf"

            Case "cgm"
                nMIMEType = "image/cgm"

            Case "class"
                nMIMEType = "application/octet-stream"

            Case "cpio"
                nMIMEType = "application/x-cpio"

            Case "cpt"
                nMIMEType = "application/mac-compactpro"

            Case "csh"
                nMIMEType = "application/x-csh"

            Case "css"
                nMIMEType = "text/css"

            Case "dcr"
                nMIMEType = "application/x-director"

            ' dif returns video/x-dv, the same as dv, while the similarly spelled dir returns
            ' application/x-director.
            Case "dif"
                nMIMEType = "video/x-dv"

            Case "dir"
                nMIMEType = "application/x-director"

            Case "djv"
                nMIMEType = "image/vnd.djvu"

            Case "djvu"
                nMIMEType = "image/vnd.djvu"

            Case "dll"
                nMIMEType = "application/octet-stream"

            Case "dmg"
                nMIMEType = "application/octet-stream"

            Case "dms"
                nMIMEType = "application/octet-stream"

            Case "doc"
                nMIMEType = "application/msword"

            Case "dtd"
                nMIMEType = "application/xml-dtd"

            Case "dv"
                nMIMEType = "video/x-dv"

            Case "dvi"
                nMIMEType = "application/x-dvi"

            Case "dxr"
                nMIMEType = "application/x-director"

            Case "eps"
                nMIMEType = "application/postscript"

            Case "etx"
                nMIMEType = "text/x-setext"

            Case "exe"
                nMIMEType = "application/octet-stream"

            Case "ez"
                nMIMEType = "application/andrew-inset"

            Case "gif"
                nMIMEType = "image/gif"

            Case "gram"
                nMIMEType = "application/srgs"

            Case "grxml"
                nMIMEType = "application/srgs+xml"

            Case "gtar"
                nMIMEType = "application/x-gtar"

            Case "hdf"
                nMIMEType = "application/x-hdf"

            Case "hqx"
                nMIMEType = "application/mac-binhex40"

            ' htm and html give the same text/html. Likewise jpe, jpeg and jpg below all give
            ' image/jpeg, and tif and tiff give image/tiff.
            Case "htm"
                nMIMEType = "text/html"

            Case "html"
                nMIMEType = "text/html"

            Case "ice"
                nMIMEType = "x-conference/x-cooltalk"

            Case "ico"
                nMIMEType = "image/x-icon"

            Case "ics"
                nMIMEType = "text/calendar"

            Case "ief"
                nMIMEType = "image/ief"

            Case "ifb"
                nMIMEType = "text/calendar"

            Case "iges"
                nMIMEType = "model/iges"

            Case "igs"
                nMIMEType = "model/iges"

            Case "jnlp"
                nMIMEType = "application/x-java-jnlp-file"

            Case "jp2"
                nMIMEType = "image/jp2"

            Case "jpe"
                nMIMEType = "image/jpeg"

            Case "jpeg"
                nMIMEType = "image/jpeg"

            Case "jpg"
                nMIMEType = "image/jpeg"

            Case "js"
                nMIMEType = "application/x-javascript"

            Case "kar"
                nMIMEType = "audio/midi"

            Case "latex"
                nMIMEType = "application/x-latex"

            Case "lha"
                nMIMEType = "application/octet-stream"

            Case "lzh"
                nMIMEType = "application/octet-stream"


            Case "m3u"
                nMIMEType = "audio/x-mpegurl"

            Case "m4a"
                nMIMEType = "audio/mp4a-latm"

            Case "m4b"
                nMIMEType = "audio/mp4a-latm"

            Case "m4p"
                nMIMEType = "audio/mp4a-latm"

            Case "m4u"
                nMIMEType = "video/vnd.mpegurl"

            Case "m4v"
                nMIMEType = "video/x-m4v"

            Case "mac"
                nMIMEType = "image/x-macpaint"

            Case "man"
                nMIMEType = "application/x-troff-man"

            Case "mathml"
                nMIMEType = "application/mathml+xml"

            Case "me"
                nMIMEType = "application/x-troff-me"

            Case "mesh"
                nMIMEType = "model/mesh"

            Case "mid"

                nMIMEType = "audio/midi"

            Case "midi"
                nMIMEType = "audio/midi"

            Case "mif"
                nMIMEType = "application/vnd.mif"

            Case "mov"
                nMIMEType = "video/quicktime"

            Case "movie"
                nMIMEType = "video/x-sgi-movie"

            Case "mp2"
                nMIMEType = "audio/mpeg"

            Case "mp3"
                nMIMEType = "audio/mpeg"

            ' mp4 gives video/mp4, while m4a, m4b and m4p give audio/mp4a-latm and m4v gives
            ' video/x-m4v, so related container extensions are told apart only by their own
            ' labels.
            Case "mp4"
                nMIMEType = "video/mp4"

            Case "mpe"
                nMIMEType = "video/mpeg"

            Case "mpeg"
                nMIMEType = "video/mpeg"

            Case "mpg"
                nMIMEType = "video/mpeg"

            Case "mpga"
                nMIMEType = "audio/mpeg"

            Case "ms"
                nMIMEType = "application/x-troff-ms"

            Case "msh"
                nMIMEType = "model/mesh"

            Case "mxu"
                nMIMEType = "video/vnd.mpegurl"

            Case "nc"
                nMIMEType = "application/x-netcdf"

            Case "oda"
                nMIMEType = "application/oda"

            ' ogg is mapped to application/ogg, not to an audio or video type, so a caller that
            ' branches on an "audio/" or "video/" prefix will not treat ogg files as media.
            Case "ogg"
                nMIMEType = "application/ogg"


            Case "pbm"
                nMIMEType = "image/x-portable-bitmap"

            Case "pct"
                nMIMEType = "image/pict"

            Case "pdb"
                nMIMEType = "chemical/x-pdb"

            Case "pdf"
                nMIMEType = "application/pdf"

            Case "pgm"
                nMIMEType = "image/x-portable-graymap"

            Case "pgn"
                nMIMEType = "application/x-chess-pgn"

            Case "pic"
                nMIMEType = "image/pict"

            Case "pict"
                nMIMEType = "image/pict"

            Case "png"
                nMIMEType = "image/png"

            Case "pnm"
                nMIMEType = "image/x-portable-anymap"

            Case "pnt"
                nMIMEType = "image/x-macpaint"

            Case "pntg"
                nMIMEType = "image/x-macpaint"

            Case "ppm"
                nMIMEType = "image/x-portable-pixmap"

            Case "ppt"
                nMIMEType = "application/vnd.ms-powerpoint"

            Case "ps"
                nMIMEType = "application/postscript"

            Case "qt"
                nMIMEType = "video/quicktime"

            Case "qti"
                nMIMEType = "image/x-quicktime"

            Case "qtif"
                nMIMEType = "image/x-quicktime"

            Case "ra"
                nMIMEType = "audio/x-pn-realaudio"

            Case "ram"
                nMIMEType = "audio/x-pn-realaudio"

            Case "ras"
                nMIMEType = "image/x-cmu-raster"

            Case "rdf"
                nMIMEType = "application/rdf+xml"

            Case "rgb"
                nMIMEType = "image/x-rgb"

            Case "rm"
                nMIMEType = "application/vnd.rn-realmedia"

            Case "roff"
                nMIMEType = "application/x-troff"

            Case "rtf"
                nMIMEType = "text/rtf"

            Case "rtx"
                nMIMEType = "text/richtext"

            Case "sgm"
                nMIMEType = "text/sgml"

            Case "sgml"
                nMIMEType = "text/sgml"

            Case "sh"
                nMIMEType = "application/x-sh"

            Case "shar"
                nMIMEType = "application/x-shar"

            Case "silo"
                nMIMEType = "model/mesh"

            Case "sit"
                nMIMEType = "application/x-stuffit"

            Case "skd"
                nMIMEType = "application/x-koan"

            Case "skm"
                nMIMEType = "application/x-koan"

            Case "skp"
                nMIMEType = "application/x-koan"

            Case "skt"
                nMIMEType = "application/x-koan"

            Case "smi"
                nMIMEType = "application/smil"

            Case "smil"
                nMIMEType = "application/smil"

            Case "snd"
                nMIMEType = "audio/basic"

            Case "so"
                nMIMEType = "application/octet-stream"

            Case "spl"
                nMIMEType = "application/x-futuresplash"

            Case "src"
                nMIMEType = "application/x-wais-source"

            Case "sv4cpio"
                nMIMEType = "application/x-sv4cpio"

            Case "sv4crc"
                nMIMEType = "application/x-sv4crc"

            Case "svg"
                nMIMEType = "image/svg+xml"

            Case "swf"
                nMIMEType = "application/x-shockwave-flash"

            Case "t"
                nMIMEType = "application/x-troff"

            Case "tar"
                nMIMEType = "application/x-tar"

            Case "tcl"
                nMIMEType = "application/x-tcl"

            Case "tex"
                nMIMEType = "application/x-tex"

            Case "texi"
                nMIMEType = "application/x-texinfo"

            Case "texinfo"
                nMIMEType = "application/x-texinfo"

            Case "tif"
                nMIMEType = "image/tiff"

            Case "tiff"
                nMIMEType = "image/tiff"

            Case "tr"
                nMIMEType = "application/x-troff"

            Case "tsv"
                nMIMEType = "text/tab-separated-values"

            Case "txt"
                nMIMEType = "text/plain"

            Case "ustar"
                nMIMEType = "application/x-ustar"

            Case "vcd"
                nMIMEType = "application/x-cdlink"

            Case "vrml"
                nMIMEType = "model/vrml"

            Case "vxml"
                nMIMEType = "application/voicexml+xml"

            Case "wav"
                nMIMEType = "audio/x-wav"

            Case "wbmp"
                nMIMEType = "image/vnd.wap.wbmp"

            Case "wbxml"
                nMIMEType = "application/vnd.wap.wbxml"

            Case "wml"
                nMIMEType = "text/vnd.wap.wml"

            Case "wmlc"
                nMIMEType = "application/vnd.wap.wmlc"

            Case "wmls"
                nMIMEType = "text/vnd.wap.wmlscript"

            Case "wmlsc"
                nMIMEType = "application/vnd.wap.wmlscriptc"

            Case "wrl"
                nMIMEType = "model/vrml"

            Case "xbm"
                nMIMEType = "image/x-xbitmap"

            Case "xht"
                nMIMEType = "application/xhtml+xml"

            Case "xhtml"
                nMIMEType = "application/xhtml+xml"

            Case "xls"
                nMIMEType = "application/vnd.ms-excel"

            Case "xml"
                nMIMEType = "application/xml"

            Case "xpm"
                nMIMEType = "image/x-xpixmap"

            ' xsl returns plain application/xml, while xslt just below returns
            ' application/xslt+xml, so these two neighbouring extensions get different types.
            Case "xsl"
                nMIMEType = "application/xml"

            Case "xslt"
                nMIMEType = "application/xslt+xml"

            Case "xul"
                nMIMEType = "application/vnd.mozilla.xul+xml"

            Case "xwd"
                nMIMEType = "image/x-xwindowdump"

            Case "xyz"
                nMIMEType = "chemical/x-xyz"

            ' zip is the last explicit label; extensions with no label of their own, such as docx,
            ' xlsx or json, continue to Case Else.
            Case "zip"
                nMIMEType = "application/zip"

            ' Catches every value that matched no label, including an empty string left after
            ' trimming. For example, "DOCX" lowercases to "docx", matches nothing and returns
            ' application/x-download.
            Case Else
                nMIMEType = "application/x-download"

        End Select

        ' Returns the one value assigned by whichever branch ran; no path through the Select
        ' leaves it unset.
        Return nMIMEType

    End Function

End Class
End Namespace
