/* Stand-in for Windows' uxtheme.dll: IsAppThemed answers 0, since no Windows visual style runs here.
   Built as libuxtheme.so beside TestMasterStudent.exe, where Mono's DllImport probing finds it. */
int IsAppThemed(void)
{
    return 0;
}
