/* Stand-in for Windows' user32.dll on Linux: the program declares AnimateWindow from "user32"
   (the window fade when a form opens or closes). Mono finds this libuser32.so beside the exe.
   There is no window animation here: it returns FALSE, as AnimateWindow does when it does not
   animate, and the form goes on as after any unanimated call. */
int AnimateWindow(void *hWnd, unsigned int dwTime, unsigned int dwFlags)
{
    return 0;
}
