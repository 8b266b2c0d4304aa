/* Stand-in for ksnetcomm.dll, the KSNET card terminal's (CAT reader's) communication DLL that
 * FUNC_KSNET declares. Built into libksnetcomm.so, which Mono loads for "ksnetcomm.dll".
 *
 * It answers as a connected terminal with a card inserted: an ENQ control frame (WriteToCAT(5))
 * is answered with the status FN_IC_CONFIRM (6); a request frame as KsNetWrite builds it
 *   STX, length(4), TranDiv(2) Install(2) Div(1) Div1(1) Total(9) Service(9) Taxable(9) VAT(9)
 *   OrgDate(6) OrgApproval(12) Serial(4) [ReceiptNumber], ETX, XOR
 * with the status FN_WAIT_CARD (0x31) and then the response frame that KsNet_Payment_Result reads
 *   STX, length(4), TranDiv(2) Status(1: O approved / X refused) Serial(4) ResCode(4)
 *   Approval(12) DateTime yyMMddHHmmss(12) Issuer(2) Buyer(2) CardNumber(16) Install(2) Amount(9), ETX, XOR
 * built from that request: refused with 7003 (limit) above 1,000,000 won, 7001 for a cancel
 * without an original approval number, 9999 for a damaged frame; approved otherwise.
 * The real DLL posts each answer to the window given to CATAsyncOpen as WM_KSNET_CAT_ATTACH
 * (wParam = length, lParam = data); Mono has no window procedure hook to receive it, so the
 * answers wait in a queue that CATAsyncPending hands out (the test plays the message loop).
 * Receipt printing goes to the file named by KSNET_PRINTER (when set), one line per call. */
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <time.h>

#define STX 0x02
#define ETX 0x03
#define FN_IC_CONFIRM 6
#define FN_WAIT_CARD 0x31

static unsigned char q[16][256];
static int qlen[16], qhead, qcount, opened;

static void push(const unsigned char *d, int n) {
    if (qcount == 16 || n > 256) return;
    int i = (qhead + qcount++) % 16;
    memcpy(q[i], d, n); qlen[i] = n;
}

static void push_frame(const char *body) {
    unsigned char f[256]; int n = (int)strlen(body), x = 0;
    if (n + 7 > 256) return;
    f[0] = STX; sprintf((char *)f + 1, "%04d", n + 1); memcpy(f + 5, body, n);
    f[5 + n] = ETX;
    for (int i = 1; i <= 5 + n; i++) x ^= f[i];
    f[6 + n] = (unsigned char)x;
    push(f, n + 7);
}

static void push_status(unsigned char code) {
    unsigned char f[8] = { STX, '0', '0', '0', '2', code, ETX, 0 };
    for (int i = 1; i <= 6; i++) f[7] ^= f[i];
    push(f, 8);
}

static long num(const unsigned char *p, int n) {
    char b[16]; memcpy(b, p, n); b[n] = 0; return atol(b);
}

int CATSerialPort(int port, int baud) { (void)port; (void)baud; return 0; }
int CATAsyncOpen(int window) { (void)window; opened = 1; qhead = qcount = 0; return 0; }
int CATAsyncClose(void) { opened = 0; qhead = qcount = 0; return 0; }

int CATAsyncWrite(const unsigned char *d, int n) {
    if (!opened) return -1;
    int x = 0;
    for (int i = 1; i < n - 1; i++) x ^= d[i];
    int damaged = n < 8 || d[0] != STX || d[n - 2] != ETX || d[n - 1] != (unsigned char)x;
    if (n == 8 && !damaged) {                      /* control frame: only ENQ is answered */
        if (d[5] == 0x05) push_status(FN_IC_CONFIRM);
        return 0;
    }
    const unsigned char *b = d + 5;                /* request body */
    char td[3] = "a1", res[128], card[17], code[5] = "0000", ok = 'O';
    long total = 0, serial = 0, install = 0;
    if (damaged || n < 5 + 64 + 2) { strcpy(code, "9999"); ok = 'X'; }
    else {
        td[0] = (char)b[0]; td[1] = (char)b[1];
        install = num(b + 2, 2); total = num(b + 6, 9); serial = num(b + 60, 4);
        int cancel = td[0] == 'b' || td[0] == 'B' || td[0] == 'd' || td[0] == 'D';
        int blank = 1;
        for (int i = 48; i < 60; i++) if (b[i] != ' ') blank = 0;
        if (total > 1000000) { strcpy(code, "7003"); ok = 'X'; }
        else if (cancel && blank) { strcpy(code, "7001"); ok = 'X'; }
    }
    int cash = td[0] == 'c' || td[0] == 'C' || td[0] == 'd' || td[0] == 'D';
    if (cash && n > 5 + 64 + 2) {                  /* receipt number: masked like a card number */
        int len = n - 2 - (5 + 64); if (len > 16) len = 16;
        memset(card, ' ', 16); memcpy(card, b + 64, len);
        for (int i = 3; i < len && i < 16; i++) if (i < len - 4 && card[i] != ' ') card[i] = '*';
    } else memcpy(card, "9410********5678", 16);
    card[16] = 0;
    time_t t = time(NULL); struct tm tm = *localtime(&t);
    char when[13]; strftime(when, sizeof when, "%y%m%d%H%M%S", &tm);
    char appr[16]; snprintf(appr, sizeof appr, "%08ld    ", ok == 'O' ? (serial * 7919 + (long)t) % 100000000L : 0L);
    snprintf(res, sizeof res, "%.2s%c%04ld%.4s%.12s%.12s%.2s%.2s%.16s%02ld%09ld", td, ok, serial % 10000, code, appr, when,
             cash ? "  " : "01", cash ? "  " : "02", card, install, total);
    push_status(FN_WAIT_CARD);
    push_frame(res);
    return 0;
}

/* The next answer the real DLL would have posted to the window: copies it, returns its length
 * (0 when there is none). */
int CATAsyncPending(unsigned char *buf, int size) {
    if (qcount == 0) return 0;
    int n = qlen[qhead] < size ? qlen[qhead] : size;
    memcpy(buf, q[qhead], n); qhead = (qhead + 1) % 16; qcount--;
    return n;
}

static int print_line(const char *s) {
    const char *path = getenv("KSNET_PRINTER");
    if (!path || !*path) return 0;
    FILE *f = fopen(path, "a");
    if (!f) return -1;
    fputs(s, f); fputc('\n', f); fclose(f);
    return 0;
}

int CATAsyncPrintString(const char *s, int flag) { (void)flag; return print_line(s ? s : ""); }
int CATAsyncPrintLineFeed(int n) { for (int i = 0; i < n; i++) print_line(""); return 0; }
int CATAsyncPrintPaperCut(void) { return print_line("--------------------------------------------"); }
int CATAsyncPrintImage(const char *path, int x, int expand) { (void)x; (void)expand; char b[300]; snprintf(b, sizeof b, "[image %s]", path ? path : ""); return print_line(b); }
