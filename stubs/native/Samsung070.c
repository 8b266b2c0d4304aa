/* Stand-in for Samsung070.dll, the internet-phone (070) service's DLL that frmMainMDI declares and calls
 * at every login once an SS line is registered. Built into libSamsung070.so, which Mono loads for
 * "Samsung070.dll". The real DLL connects to the service and posts its answers (login ok, rings,
 * errors) to the window given to Login as window messages; Mono has no window procedure hook to
 * receive them, so no connection is made: Login reports none (0) and LogoutAll has nothing to end. */
short Login(const char *host, short port, int hRecvWnd, short msg1, short msg2, const char *userId, const char *passwd) {
    (void)host; (void)port; (void)hRecvWnd; (void)msg1; (void)msg2; (void)userId; (void)passwd; return 0;
}
short LogoutAll(void) { return 0; }
