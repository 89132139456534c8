/* Stands in for ksnetcomm.dll, the KSNET card-terminal (KSCAT) bridge that KsNetPrint.vb declares.
 * Mapped by <dllmap dll="ksnetcomm.dll" target="libksnetcomm.so"/> in GalnoZo.exe.config.
 * KSCATApproval answers a card (IC) or cash (HK) approval/cancellation in the byte layout KsNetPrint.vb
 * parses, approving with an approval number it makes, and the port query (S2R) with port 03 at 115200.
 * It refuses: a card approval above KSNET_LIMIT won (default 5,000,000) with 8326, a cancellation
 * whose original approval number it never issued with 7001, and one of a number it already cancelled
 * with 7002. Every answer is appended to KSNET_LOG
 * (default ksnet_approval.log); receipt printing writes the lines, as UTF-8, to KSNET_RECEIPT
 * (default ksnet_receipt.txt). */
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <stdint.h>
#include <time.h>
#include <iconv.h>

#define MSG_OK      "\xc1\xa4\xbb\xf3\xbd\xc2\xc0\xce"              /* 정상승인 */
#define MSG_LIMIT   "\xc7\xd1\xb5\xb5\xc3\xca\xb0\xfa"              /* 한도초과 */
#define MSG_NOORG   "\xbf\xf8\xb0\xc5\xb7\xa1\xbe\xf8\xc0\xbd"      /* 원거래없음 */
#define MSG_DONE    "\xb1\xe2\xc3\xeb\xbc\xd2\xb0\xc5\xb7\xa1"      /* 기취소거래 */
#define CARD_FULL   "KB" "\xb1\xb9\xb9\xce\xc4\xab\xb5\xe5"         /* KB국민카드 */
#define CARD_SHORT  "KB" "\xb1\xb9\xb9\xce"                         /* KB국민 */

static FILE *receipt = NULL;
static int serial_port = 0, serial_baud = 0;
static unsigned counter = 0;

static const char *env_or(const char *name, const char *def) {
    const char *v = getenv(name);
    return (v && *v) ? v : def;
}

static void put(unsigned char *buf, int off, const char *s, int width) {
    int n = (int)strlen(s);
    memset(buf + off, ' ', width);
    memcpy(buf + off, s, n < width ? n : width);
}

/* Was this approval number issued (an approved 0200) according to the log? */
static int issued(const char *authno) {
    char line[512], key[32];
    FILE *f = fopen(env_or("KSNET_LOG", "ksnet_approval.log"), "r");
    int found = 0;
    if (!f) return 0;
    snprintf(key, sizeof key, "\t0200\tO0000\t%s\t", authno);
    while (!found && fgets(line, sizeof line, f)) found = strstr(line, key) != NULL;
    fclose(f);
    return found;
}

/* Was a cancellation of this approval number approved (an approved 0420 with it as the original) according to the log? */
static int cancelled(const char *authno) {
    char line[512], tail[32];
    FILE *f = fopen(env_or("KSNET_LOG", "ksnet_approval.log"), "r");
    int found = 0, n = snprintf(tail, sizeof tail, "\t%s\n", authno), len;
    if (!f) return 0;
    while (!found && fgets(line, sizeof line, f))
        found = strstr(line, "\t0420\tO0000\t") && (len = (int)strlen(line)) >= n && strcmp(line + len - n, tail) == 0;
    fclose(f);
    return found;
}

static void trim_copy(char *dst, const char *src, int n) {
    int a = 0, b = n;
    while (a < b && src[a] == ' ') a++;
    while (b > a && src[b - 1] == ' ') b--;
    memcpy(dst, src + a, b - a);
    dst[b - a] = 0;
}

int KSCATApproval(unsigned char *resp, char *ip, int port, char *req, int reqlen, int options) {
    char *stx = memchr(req, 2, reqlen > 0 ? reqlen : strlen(req));
    time_t now = time(NULL);
    struct tm *t = localtime(&now);
    char stamp[16], buf[64];
    (void)ip; (void)port; (void)options;
    if (!stx) return -1;
    strftime(stamp, sizeof stamp, "%y%m%d%H%M%S", t);

    /* Port query: STX "0005" "S2R" ETX CR -> result at 7-10, port at 12-13, baud at 14-19. */
    if (strncmp(stx + 5, "S2R", 3) == 0) {
        memset(resp, ' ', 24);
        resp[0] = 2; memcpy(resp + 1, "0021", 4); memcpy(resp + 5, "S2", 2); memcpy(resp + 7, "0000", 4);
        memcpy(resp + 12, "03", 2); memcpy(resp + 14, "115200", 6);
        resp[22] = 3; resp[23] = 13;
        return 24;
    }

    /* Approval telegram: STX type(2) "01" kind(4) ... FS inst(2) amount(12) service(12) vat(12)
     * x(12) taxfree(12) "  " 16 spaces orig-no(12) orig-date(6) ... */
    char type[3] = {stx[1], stx[2], 0}, kind[5] = {0}, amount_s[13] = {0}, orig[13];
    char *fs = memchr(req, 28, reqlen);
    long long amount;
    int cancel, approved;
    const char *code, *msg;
    char authno[13] = "";
    memcpy(kind, stx + 5, 4);
    if (!fs) return -1;
    memcpy(amount_s, fs + 3, 12);
    amount = atoll(amount_s);
    trim_copy(orig, fs + 81, 12);
    cancel = strcmp(kind, "0420") == 0;

    if (cancel && (orig[0] == 0 || !issued(orig))) {
        approved = 0; code = "7001"; msg = MSG_NOORG;
    } else if (cancel && cancelled(orig)) {
        approved = 0; code = "7002"; msg = MSG_DONE;
    } else if (!cancel && strcmp(type, "IC") == 0 && amount > atoll(env_or("KSNET_LIMIT", "5000000"))) {
        approved = 0; code = "8326"; msg = MSG_LIMIT;
    } else {
        approved = 1; code = "0000"; msg = MSG_OK;
        snprintf(authno, sizeof authno, "%08u", (unsigned)((now * 100 + (counter++ % 100)) % 100000000));
    }

    memset(resp, ' ', 354);
    memcpy(resp, "0350", 4); resp[4] = 2;
    memcpy(resp + 5, type, 2); memcpy(resp + 7, "01", 2);
    memcpy(resp + 9, cancel ? "0430" : "0210", 4); resp[13] = 'N';
    resp[40] = approved ? 'O' : 'X';
    memcpy(resp + 41, code, 4);
    memcpy(resp + 49, stamp, 12);
    put(resp, 62, msg, 16);
    if (approved) {
        put(resp, 94, authno, 12);
        snprintf(buf, sizeof buf, "KS%s%02u", stamp, counter % 100);
        put(resp, 106, buf, 20);
        if (strcmp(type, "IC") == 0) {
            put(resp, 143, CARD_FULL, 16);
            put(resp, 161, CARD_SHORT, 16);
            put(resp, 336, "941012******3456", 16);
        } else {
            put(resp, 336, "010****5678", 16);
        }
    }
    resp[352] = 3; resp[353] = 13;

    FILE *log = fopen(env_or("KSNET_LOG", "ksnet_approval.log"), "a");
    if (log) {
        fprintf(log, "%s\t%s\t%s\t%c%s\t%s\t%lld\t%s\n", stamp, type, kind, approved ? 'O' : 'X', code, authno, amount, orig);
        fclose(log);
    }
    return 354;
}

int CATSerialPort(int portNum, int baudRate) { serial_port = portNum; serial_baud = baudRate; return 0; }

int CATAsyncOpen(void *window) {
    (void)window;
    if (serial_port <= 0) return -1;
    if (!receipt) receipt = fopen(env_or("KSNET_RECEIPT", "ksnet_receipt.txt"), "a");
    return receipt ? 0 : -1;
}

int CATAsyncClose(void) {
    if (receipt) { fclose(receipt); receipt = NULL; }
    return 0;
}

int CATAsyncWrite(unsigned char *telegram, int len) { (void)telegram; (void)len; return 0; }

/* The Byte() arrays come without a length: it is read from the managed array header just before the
 * data (Mono and .NET keep it there on 64-bit), and the text stops at a NUL byte. */
static size_t managed_len(const unsigned char *data) {
    uint64_t n = ((const uint64_t *)data)[-1];
    if (n > 65536) n = strnlen((const char *)data, 1024);
    return (size_t)n;
}

static void write_cp949(const unsigned char *data) {
    size_t n = strnlen((const char *)data, managed_len(data));
    char out[4096], *pin = (char *)data, *pout = out;
    size_t inleft = n, outleft = sizeof out - 1;
    iconv_t cd = iconv_open("UTF-8", "CP949");
    if (cd != (iconv_t)-1) {
        iconv(cd, &pin, &inleft, &pout, &outleft);
        iconv_close(cd);
        fwrite(out, 1, pout - out, receipt);
    } else {
        fwrite(data, 1, n, receipt);
    }
}

int CATAsyncPrintString(unsigned char *data, int flag) {
    if (!receipt) return -1;
    if (flag != 1) fputs(flag == 7 ? "[x2] " : "[wide] ", receipt);
    write_cp949(data);
    fputc('\n', receipt);
    return 0;
}

int CATAsyncPrintLineFeed(int n) {
    if (!receipt) return -1;
    while (n-- > 0) fputc('\n', receipt);
    return 0;
}

int CATAsyncPrintPaperCut(void) {
    if (!receipt) return -1;
    fputs("-------- cut --------\n", receipt);
    fflush(receipt);
    return 0;
}

int CATAsyncPrintBarCode(unsigned char *number) {
    if (!receipt) return -1;
    fputs("[barcode] ", receipt);
    write_cp949(number);
    fputc('\n', receipt);
    return 0;
}

int CATAsyncPrintImage(unsigned char *path, int xCnt, int expand) {
    (void)xCnt; (void)expand;
    if (!receipt) return -1;
    fputs("[image] ", receipt);
    write_cp949(path);
    fputc('\n', receipt);
    return 0;
}
