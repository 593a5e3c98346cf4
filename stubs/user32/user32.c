/* Stand-in for user32.dll, which Linux does not have: the two functions that
   FTPclient_MouseDown calls to drag the borderless window. They do no window work, so a press
   on the main window moves nothing and the program goes on. Built into libuser32.so beside the
   program; App.config maps user32.dll to it. */

int ReleaseCapture(void)
{
    return 1;
}

int SendMessage(void *hWnd, int msg, int wParam, int lParam)
{
    return 0;
}
