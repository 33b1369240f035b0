/* Stand-in for ShowWindow of user32.dll: there is no SolidWorks window here to hide. */
int ShowWindow(void *hwnd, int nCmdShow) { return 0; }
