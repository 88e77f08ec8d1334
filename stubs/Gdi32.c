/* Stand-in for Windows' Gdi32.dll, built as libGdi32.so beside the .exe so that Mono finds it.
   mdl_Main.GetFont registers each embedded font with AddFontMemResourceEx; the fonts reach the
   program through its PrivateFontCollection, so this only reports the fonts taken and a handle. */
void *AddFontMemResourceEx(void *pbFont, int cbFont, int pdv, int *pcFonts)
{
    static long handle;
    if (pbFont == 0 || cbFont <= 0) return 0;
    *pcFonts = 1;
    return (void *)++handle;
}
