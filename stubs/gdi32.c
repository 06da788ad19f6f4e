/* Stand-in for BitBlt from Windows' gdi32.dll, which Mono's libgdiplus does not have. Under Mono
   an HDC from Graphics.GetHdc is libgdiplus' Graphics, whose cairo_t is its second field after an
   int; copying paints the source's cairo target onto the destination at the offsets given. Only
   a plain copy (SRCCOPY) is done, whatever raster operation is asked. */
typedef struct _cairo cairo_t;
typedef struct _cairo_surface cairo_surface_t;

cairo_surface_t *cairo_get_target(cairo_t *cr);
void cairo_save(cairo_t *cr);
void cairo_restore(cairo_t *cr);
void cairo_set_source_surface(cairo_t *cr, cairo_surface_t *surface, double x, double y);
void cairo_rectangle(cairo_t *cr, double x, double y, double width, double height);
void cairo_fill(cairo_t *cr);

typedef struct {
    int backend;
    cairo_t *ct;
} Graphics;

long long BitBlt(Graphics *hdcDest, int nXDest, int nYDest, int nWidth, int nHeight,
                 Graphics *hdcSrc, int nXSrc, int nYSrc, int dwRop)
{
    cairo_save(hdcDest->ct);
    cairo_set_source_surface(hdcDest->ct, cairo_get_target(hdcSrc->ct), nXDest - nXSrc, nYDest - nYSrc);
    cairo_rectangle(hdcDest->ct, nXDest, nYDest, nWidth, nHeight);
    cairo_fill(hdcDest->ct);
    cairo_restore(hdcDest->ct);
    return 1;
}
