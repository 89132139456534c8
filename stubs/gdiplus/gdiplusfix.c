/* Stands in for three libgdiplus entry points; every other Gdip* entry point is libgdiplus's own (this
 * library links it, so the loader finds them through it). libgdiplus 6.1 places text as if the page
 * unit were pixels: on a page drawn in millimetres (the print classes set PageUnit = Millimeter) a
 * string lands at a third of its place, or is dropped when its layout rectangle looks too small.
 * On a printer page (PostScript) it places text in points whatever the unit. GdipDrawString here
 * turns the layout rectangle into those device units and draws with the page unit set to pixels,
 * then puts the unit back. On a printer page libgdiplus also clips the string to a rectangle in other
 * units than the text's, which drops every string drawn in a cell, so there it draws unclipped. Under Mono on Linux a Graphics made from an HDC is a printer page, so
 * GdipCreateFromHDC and GdipDeleteGraphics keep the list of them.
 * Mapped for System.Drawing's "gdiplus" by the Mono config that stubs/gdiplus/install.sh writes. */
#define _GNU_SOURCE
#include <dlfcn.h>

typedef struct { float X, Y, Width, Height; } RectF;
typedef int (*DrawStringFn)(void *, const void *, int, const void *, const RectF *, const void *, const void *);
typedef int (*FromHdcFn)(void *, void **);
typedef int (*DeleteFn)(void *);
extern int GdipGetPageUnit(void *g, int *unit);
extern int GdipSetPageUnit(void *g, int unit);
extern int GdipGetPageScale(void *g, float *scale);
extern int GdipSetPageScale(void *g, float scale);
extern int GdipGetDpiX(void *g, float *dpi);
extern int GdipGetDpiY(void *g, float *dpi);
extern int GdipGetStringFormatFlags(const void *format, int *flags);
extern int GdipSetStringFormatFlags(const void *format, int flags);
extern int GdipCreateStringFormat(int flags, int language, void **format);
extern int GdipDeleteStringFormat(void *format);
#define NO_CLIP 0x4000

static void *ps_pages[16];

static int is_ps(void *g)
{
	for (int i = 0; i < 16; i++) if (ps_pages[i] == g) return 1;
	return 0;
}

int GdipCreateFromHDC(void *hdc, void **graphics)
{
	int st = ((FromHdcFn) dlsym(RTLD_NEXT, "GdipCreateFromHDC"))(hdc, graphics);
	for (int i = 0; st == 0 && i < 16; i++) if (!ps_pages[i]) { ps_pages[i] = *graphics; break; }
	return st;
}

int GdipDeleteGraphics(void *g)
{
	for (int i = 0; i < 16; i++) if (ps_pages[i] == g) ps_pages[i] = 0;
	return ((DeleteFn) dlsym(RTLD_NEXT, "GdipDeleteGraphics"))(g);
}

int GdipDrawString(void *g, const void *text, int length, const void *font, const RectF *rc, const void *format, const void *brush)
{
	DrawStringFn real = (DrawStringFn) dlsym(RTLD_NEXT, "GdipDrawString");
	int unit = 2, st, ps = is_ps(g), flags = 0;
	void *own = 0;
	float scale = 1, dpiX = 96, dpiY = 96, perX, perY, outX, outY;
	RectF dev;

	if (!g || !rc || GdipGetPageUnit(g, &unit) != 0 || (unit <= 2 && !ps))
		return real(g, text, length, font, rc, format, brush);
	GdipGetPageScale(g, &scale);
	GdipGetDpiX(g, &dpiX);
	GdipGetDpiY(g, &dpiY);
	/* inches per unit; a printer's Display unit is 1/100 inch */
	switch (unit) {
	case 1: perX = ps ? 0.01f : 1 / dpiX; perY = ps ? 0.01f : 1 / dpiY; break;
	case 3: perX = perY = 1 / 72.0f; break;
	case 4: perX = perY = 1; break;
	case 5: perX = perY = 1 / 300.0f; break;
	case 6: perX = perY = 1 / 25.4f; break;
	default: perX = 1 / dpiX; perY = 1 / dpiY; break;
	}
	outX = ps ? 72 : dpiX;
	outY = ps ? 72 : dpiY;
	dev.X = rc->X * scale * perX * outX;
	dev.Y = rc->Y * scale * perY * outY;
	dev.Width = rc->Width * scale * perX * outX;
	dev.Height = rc->Height * scale * perY * outY;
	if (ps && !format) GdipCreateStringFormat(NO_CLIP, 0, &own);
	else if (ps) { GdipGetStringFormatFlags(format, &flags); GdipSetStringFormatFlags(format, flags | NO_CLIP); }
	GdipSetPageUnit(g, 2);
	GdipSetPageScale(g, 1);
	st = real(g, text, length, font, &dev, own ? own : format, brush);
	GdipSetPageUnit(g, unit);
	GdipSetPageScale(g, scale);
	if (own) GdipDeleteStringFormat(own);
	else if (ps) GdipSetStringFormatFlags(format, flags);
	return st;
}
