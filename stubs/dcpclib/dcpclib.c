/*
 * dcpclib.c - stand-in for the unavailable Windows DLL dcpclib.dll.
 *
 * Built as libdcpclib.so, which Mono loads for DllImport("dcpclib.dll"). It provides only the
 * functions the program declares (src/Main.vb, src/subcreator.vb), using OpenSSL libcrypto,
 * libxml2/libxmlsec1 and the command-line tool opj_compress.
 *
 * Conventions:
 *  - A "ByRef String" argument arrives as char** pointing at a copy of the caller's pre-filled
 *    buffer. Results are written there in place (never past its current strlen), NUL-terminated,
 *    and the number of characters written is returned; 0 means "nothing" or an error.
 *  - Paths may contain '\' (the program builds paths like dir & "\DCP\temp"); every '\' is
 *    turned into '/'. MONO_IOMAP does not reach native code, so names must match in case.
 *  - Other functions return 0 on success and non-zero on failure.
 *
 * Stand-in MXF files: no DCP MXF writer is available here, so make_mxf_file writes a file of
 * its own: a text header, then the essence files copied byte for byte in the order of the
 * Part lines. The header is (every line ends in '\n'):
 *     DCPCLIB-STANDIN-MXF 1
 *     Kind=Picture | StereoPicture | MPEG2 | Sound
 *     Standard=SMPTE | Interop
 *     EditRate=<frame rate>
 *     ContainerDuration=<frames, per eye for stereo>
 *     AssetUUID=<random uuid>
 *     AspectRatio=<width>/<height>          (empty for Sound)
 *     CryptographicKeyID=<random uuid>      (empty when not encrypted)
 *     Part=<byte size> <file name>          (one line per essence file)
 *     End
 * The essence is not encrypted (the key is not used); show_mxffile_info reads these keys.
 */
#define _GNU_SOURCE
#include <ctype.h>
#include <dirent.h>
#include <errno.h>
#include <fcntl.h>
#include <pthread.h>
#include <spawn.h>
#include <stdint.h>
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <strings.h>
#include <sys/stat.h>
#include <sys/wait.h>
#include <unistd.h>
#include <openssl/err.h>
#include <openssl/evp.h>
#include <openssl/pem.h>
#include <openssl/rand.h>
#include <openssl/x509.h>
#include <libxml/parser.h>
#include <libxml/tree.h>
#include <xmlsec/xmlsec.h>
#include <xmlsec/xmltree.h>
#include <xmlsec/xmldsig.h>
#include <xmlsec/crypto.h>

extern char **environ;

#define MAGIC "DCPCLIB-STANDIN-MXF 1"
#define DSIG "http://www.w3.org/2000/09/xmldsig#"

/* ---- helpers ---------------------------------------------------------------------------- */

static char *fixpath(const char *p)
{
    char *s = p ? strdup(p) : NULL;
    for (char *c = s; c && *c; c++)
        if (*c == '\\') *c = '/';
    return s;
}

static int put(char **out, const char *s)
{
    if (!out || !*out || !s) return 0;
    size_t cap = strlen(*out), n = strlen(s);
    if (n > cap) n = cap;
    memcpy(*out, s, n);
    (*out)[n] = 0;
    return (int)n;
}

static int newuuid(char u[37])
{
    unsigned char b[16];
    if (RAND_bytes(b, 16) != 1) return -1;
    b[6] = (b[6] & 0x0f) | 0x40;
    b[8] = (b[8] & 0x3f) | 0x80;
    snprintf(u, 37, "%02x%02x%02x%02x-%02x%02x-%02x%02x-%02x%02x-%02x%02x%02x%02x%02x%02x",
             b[0], b[1], b[2], b[3], b[4], b[5], b[6], b[7], b[8], b[9], b[10], b[11], b[12],
             b[13], b[14], b[15]);
    return 0;
}

static uint32_t le(const unsigned char *p, int n)
{
    uint32_t v = 0;
    while (n--) v = (v << 8) | p[n];
    return v;
}

static void setle(unsigned char *p, uint32_t v, int n)
{
    for (int i = 0; i < n; i++) p[i] = (unsigned char)(v >> (8 * i));
}

static uint32_t be32(const unsigned char *p)
{
    return ((uint32_t)p[0] << 24) | ((uint32_t)p[1] << 16) | ((uint32_t)p[2] << 8) | p[3];
}

/* Runs argv with stdout/stderr discarded; returns the exit code, 0 if another part of the
 * process reaped the child first (the caller then checks the output), -1 on failure. */
static int run(char *const argv[])
{
    posix_spawn_file_actions_t fa;
    pid_t pid;
    int st = 0, rc;
    posix_spawn_file_actions_init(&fa);
    posix_spawn_file_actions_addopen(&fa, 1, "/dev/null", O_WRONLY, 0);
    posix_spawn_file_actions_adddup2(&fa, 1, 2);
    rc = posix_spawnp(&pid, argv[0], &fa, NULL, argv, environ);
    posix_spawn_file_actions_destroy(&fa);
    if (rc) return -1;
    while (waitpid(pid, &st, 0) < 0)
        if (errno != EINTR) return errno == ECHILD ? 0 : -1;
    return WIFEXITED(st) ? WEXITSTATUS(st) : -1;
}

typedef struct { char **v; size_t n, cap; } list;

static void ladd(list *l, char *s)
{
    if (l->n == l->cap) {
        l->cap = l->cap ? 2 * l->cap : 256;
        l->v = realloc(l->v, l->cap * sizeof(char *));
    }
    l->v[l->n++] = s;
}

static void lfree(list *l)
{
    for (size_t i = 0; i < l->n; i++) free(l->v[i]);
    free(l->v);
}

/* Natural order: digit runs compare by value, so frame2 comes before frame10. */
static int natcmp(const void *a, const void *b)
{
    const char *x = *(char *const *)a, *y = *(char *const *)b;
    while (*x && *y) {
        if (isdigit((unsigned char)*x) && isdigit((unsigned char)*y)) {
            size_t nx = 0, ny = 0;
            while (*x == '0') x++;
            while (*y == '0') y++;
            while (isdigit((unsigned char)x[nx])) nx++;
            while (isdigit((unsigned char)y[ny])) ny++;
            if (nx != ny) return nx < ny ? -1 : 1;
            int c = strncmp(x, y, nx);
            if (c) return c;
            x += nx, y += ny;
        } else if (*x != *y) {
            return (unsigned char)*x - (unsigned char)*y;
        } else {
            x++, y++;
        }
    }
    return (unsigned char)*x - (unsigned char)*y;
}

/* Full paths of the *.j2c / *.j2k files in dir, in natural name order. */
static int listframes(const char *dir, list *l)
{
    DIR *d = opendir(dir);
    struct dirent *e;
    if (!d) return -1;
    while ((e = readdir(d))) {
        size_t n = strlen(e->d_name);
        if (n > 4 && (!strcasecmp(e->d_name + n - 4, ".j2c") || !strcasecmp(e->d_name + n - 4, ".j2k")))
            ladd(l, strdup(e->d_name));
    }
    closedir(d);
    if (l->n) qsort(l->v, l->n, sizeof(char *), natcmp);
    for (size_t i = 0; i < l->n; i++) {
        char *full;
        if (asprintf(&full, "%s/%s", dir, l->v[i]) < 0) return -1;
        free(l->v[i]);
        l->v[i] = full;
    }
    return 0;
}

/* Width/height from the SIZ marker of a JPEG 2000 codestream. */
static int j2ksize(const char *path, char *ar, size_t arsz)
{
    unsigned char h[24];
    FILE *f = fopen(path, "rb");
    size_t n = f ? fread(h, 1, sizeof h, f) : 0;
    if (f) fclose(f);
    if (n < sizeof h || h[0] != 0xFF || h[1] != 0x4F || h[2] != 0xFF || h[3] != 0x51) return -1;
    snprintf(ar, arsz, "%u/%u", be32(h + 8) - be32(h + 16), be32(h + 12) - be32(h + 20));
    return 0;
}

/* Whole frames of a PCM WAV file at fps, -1 if it is no readable WAV. */
static long long wavframes(const char *path, int fps)
{
    unsigned char h[12], c[8], fmt[16];
    long long r = -1;
    int havefmt = 0;
    FILE *f = fopen(path, "rb");
    if (!f) return -1;
    if (fread(h, 1, 12, f) == 12 && !memcmp(h, "RIFF", 4) && !memcmp(h + 8, "WAVE", 4))
        while (fread(c, 1, 8, f) == 8) {
            uint32_t sz = le(c + 4, 4);
            if (!memcmp(c, "fmt ", 4) && sz >= 16) {
                if (fread(fmt, 1, 16, f) != 16) break;
                havefmt = 1;
                sz -= 16;
            } else if (!memcmp(c, "data", 4) && havefmt) {
                uint32_t rate = le(fmt + 4, 4), align = le(fmt + 12, 2);
                if (rate && align) r = (long long)(sz / align) * fps / rate;
                break;
            }
            if (fseek(f, (long)sz + (sz & 1), SEEK_CUR)) break;
        }
    fclose(f);
    return r;
}

/* Pictures (picture start codes) of an MPEG-2 elementary stream, size from its first
 * sequence header into ar; -1 if it cannot be read. */
static long long m2vscan(const char *path, char *ar, size_t arsz)
{
    unsigned char sh[3];
    uint32_t w = 0xFFFFFFFF;
    long long pics = 0;
    int c, seq = 0;
    FILE *f = fopen(path, "rb");
    if (!f) return -1;
    ar[0] = 0;
    while ((c = getc_unlocked(f)) != EOF) {
        if (seq) {
            sh[3 - seq] = (unsigned char)c;
            if (--seq == 0)
                snprintf(ar, arsz, "%u/%u", (sh[0] << 4) | (sh[1] >> 4), ((sh[1] & 15) << 8) | sh[2]);
        }
        w = (w << 8) | (uint32_t)c;
        if (w == 0x00000100) pics++;
        else if (w == 0x000001B3 && !ar[0] && !seq) seq = 3;
    }
    fclose(f);
    return pics;
}

static int append(FILE *o, const char *path)
{
    char buf[65536];
    size_t n;
    FILE *f = fopen(path, "rb");
    if (!f) return -1;
    while ((n = fread(buf, 1, sizeof buf, f)) > 0)
        if (fwrite(buf, 1, n, o) != n) break;
    n = ferror(f) || ferror(o);
    fclose(f);
    return n ? -1 : 0;
}

/* ---- core functions ------------------------------------------------------------------------ */

/* Writes the version the program requires ("1.6.5"); returns its length. */
int dllversion(char **out)
{
    return put(out, "1.6.5");
}

/* Writes a new random (version 4) UUID, lowercase, without "urn:uuid:"; returns 36. */
int kmuuidgen(char **out)
{
    char u[37];
    return newuuid(u) ? 0 : put(out, u);
}

/* Writes the base64 SHA-1 of the file (as a PKL Hash holds it); returns 28, 0 on error. */
int sha1hash(char **out, const char *file)
{
    unsigned char buf[65536], md[EVP_MAX_MD_SIZE];
    char b64[64];
    unsigned int mdlen = 0;
    size_t n;
    char *p = fixpath(file);
    FILE *f = p ? fopen(p, "rb") : NULL;
    EVP_MD_CTX *c = EVP_MD_CTX_new();
    int ok = f && c && EVP_DigestInit_ex(c, EVP_sha1(), NULL);
    free(p);
    while (ok && (n = fread(buf, 1, sizeof buf, f)) > 0) ok = EVP_DigestUpdate(c, buf, n);
    ok = ok && !ferror(f) && EVP_DigestFinal_ex(c, md, &mdlen);
    if (f) fclose(f);
    EVP_MD_CTX_free(c);
    if (!ok) return 0;
    EVP_EncodeBlock((unsigned char *)b64, md, (int)mdlen);
    return put(out, b64);
}

/* Writes a silent mono 24-bit PCM WAV: duration is in frames at 24 fps, khz the sample rate
 * in kHz (callers pass 48; 0 or less means 48). Returns 0 on success, 1 on failure. */
int make_black_wav_file(const char *file, int duration, int khz)
{
    unsigned char h[44], zero[65536] = {0};
    uint32_t rate = (uint32_t)(khz > 0 ? khz : 48) * 1000;
    uint64_t bytes = (uint64_t)(duration > 0 ? duration : 0) * rate / 24 * 3, left;
    char *p = fixpath(file);
    FILE *f = p && bytes < 0xFFFFFF00u ? fopen(p, "wb") : NULL;
    int ok;
    if (!f) { free(p); return 1; }
    memcpy(h, "RIFF", 4);
    setle(h + 4, (uint32_t)(36 + bytes + (bytes & 1)), 4);
    memcpy(h + 8, "WAVEfmt ", 8);
    setle(h + 16, 16, 4);
    setle(h + 20, 1, 2);            /* PCM */
    setle(h + 22, 1, 2);            /* mono */
    setle(h + 24, rate, 4);
    setle(h + 28, rate * 3, 4);
    setle(h + 32, 3, 2);
    setle(h + 34, 24, 2);
    memcpy(h + 36, "data", 4);
    setle(h + 40, (uint32_t)bytes, 4);
    ok = fwrite(h, 1, 44, f) == 44;
    for (left = bytes + (bytes & 1); ok && left; ) {
        size_t n = left < sizeof zero ? (size_t)left : sizeof zero;
        ok = fwrite(zero, 1, n, f) == n;
        left -= n;
    }
    ok = (fclose(f) == 0) && ok;
    if (!ok) unlink(p);
    free(p);
    return ok ? 0 : 1;
}

/* Encodes the (12-bit) TIFF infile into a raw JPEG 2000 codestream with opj_compress:
 * resolution "2K" at 24 or 48 fps uses -cinema2K <fps>, "4K" at 24 fps uses -cinema4K (the
 * profile fixes the rate, so quality is not used). Other rates give a plain codestream with
 * compression ratio -r <quality>. Returns 0 on success, 1 on failure. */
int make_j2c_file(const char *infile, const char *outfile, int quality, int framerate,
                  const char *resolution)
{
    char *in = fixpath(infile), *out = fixpath(outfile), *tmp = NULL, *dst, fps[16], q[16];
    int k4 = resolution && resolution[0] == '4', rc = 1;
    struct stat sb;
    size_t n = out ? strlen(out) : 0;
    if (!in || !out) goto done;
    /* opj_compress picks the format by extension: other names are written via "<out>.j2c" */
    if (n < 4 || (strcasecmp(out + n - 4, ".j2c") && strcasecmp(out + n - 4, ".j2k")))
        if (asprintf(&tmp, "%s.j2c", out) < 0) goto done;
    dst = tmp ? tmp : out;
    snprintf(fps, sizeof fps, "%d", framerate);
    snprintf(q, sizeof q, "%d", quality > 0 ? quality : 20);
    char *cin[] = {"opj_compress", "-i", in, "-o", dst, k4 ? "-cinema4K" : "-cinema2K", k4 ? NULL : fps, NULL};
    char *plain[] = {"opj_compress", "-i", in, "-o", dst, "-r", q, NULL};
    unlink(dst);
    rc = run((k4 ? framerate == 24 : framerate == 24 || framerate == 48) ? cin : plain);
    if (rc == 0 && (stat(dst, &sb) || sb.st_size == 0)) rc = 1;
    if (rc == 0 && tmp && rename(tmp, out)) rc = 1;
    if (rc) unlink(dst);
done:
    free(in), free(out), free(tmp);
    return rc ? 1 : 0;
}

/* Writes the stand-in MXF (see the top of this file). inputfile is
 *  - a folder of .j2c/.j2k frames (picture; with stereo != 0 inputfile2 is the right eye's
 *    folder, frames are stored left, right, left, ...),
 *  - an MPEG-2 elementary stream (.m2v, starts with 00 00 01), stored whole,
 *  - or a '|'-separated list of WAV files (sound; empty entries are skipped), stored whole.
 * ContainerDuration: picture frames (min of both eyes) / MPEG-2 pictures / whole frames at
 * framerate of the shortest WAV; capped at fduration when that is smaller and > 0 (callers
 * pass 429496729 for "all"); picture frames beyond it are left out. key, slabel and atmos are
 * not used. Returns 0 on success, 1 on failure (no output file is left then). */
int make_mxf_file(const char *mxffilename, const char *inputfile, const char *inputfile2,
                  int stereo, int encrypt, const char *key, int smpte, int framerate,
                  int fduration, const char *slabel, int atmos)
{
    char *out = fixpath(mxffilename), *a = fixpath(inputfile), *b = fixpath(inputfile2);
    char ar[32] = "", uuid[37], kid[37] = "", *kind, *tok, *save;
    list L = {0}, R = {0}, parts = {0};
    long long dur = -1;
    struct stat sb;
    unsigned char m[4] = {1, 1, 1, 1};
    FILE *o = NULL;
    int rc = 1;
    (void)key, (void)slabel, (void)atmos;
    if (framerate <= 0) framerate = 24;
    if (!out || !a) goto done;
    if (!stat(a, &sb) && S_ISDIR(sb.st_mode)) {
        if (listframes(a, &L) || (stereo && (!b || listframes(b, &R)))) goto done;
        dur = (long long)(stereo && R.n < L.n ? R.n : L.n);
        if (dur == 0 || j2ksize(L.v[0], ar, sizeof ar)) goto done;
        if (fduration > 0 && fduration < dur) dur = fduration;
        for (long long i = 0; i < dur; i++) {
            ladd(&parts, strdup(L.v[i]));
            if (stereo) ladd(&parts, strdup(R.v[i]));
        }
        kind = stereo ? "StereoPicture" : "Picture";
    } else {
        FILE *f = strchr(a, '|') ? NULL : fopen(a, "rb");
        if (f) { if (fread(m, 1, 4, f) != 4) m[0] = 1; fclose(f); }
        if (!m[0] && !m[1] && m[2] == 1) {
            dur = m2vscan(a, ar, sizeof ar);
            if (dur <= 0 || !ar[0]) goto done;
            ladd(&parts, strdup(a));
            kind = "MPEG2";
        } else {
            for (tok = strtok_r(a, "|", &save); tok; tok = strtok_r(NULL, "|", &save)) {
                long long fr = wavframes(tok, framerate);
                if (fr < 0) goto done;
                if (dur < 0 || fr < dur) dur = fr;
                ladd(&parts, strdup(tok));
            }
            if (!parts.n) goto done;
            kind = "Sound";
        }
        if (fduration > 0 && fduration < dur) dur = fduration;
    }
    if (newuuid(uuid) || (encrypt && newuuid(kid)) || !(o = fopen(out, "wb"))) goto done;
    fprintf(o, MAGIC "\nKind=%s\nStandard=%s\nEditRate=%d\nContainerDuration=%lld\nAssetUUID=%s\n"
            "AspectRatio=%s\nCryptographicKeyID=%s\n", kind, smpte == 1 ? "SMPTE" : "Interop",
            framerate, dur, uuid, ar, kid);
    for (size_t i = 0; i < parts.n; i++) {
        const char *base = strrchr(parts.v[i], '/');
        if (stat(parts.v[i], &sb)) goto done;
        fprintf(o, "Part=%lld %s\n", (long long)sb.st_size, base ? base + 1 : parts.v[i]);
    }
    fputs("End\n", o);
    for (size_t i = 0; i < parts.n; i++)
        if (append(o, parts.v[i])) goto done;
    rc = ferror(o) ? 1 : 0;
done:
    if (o && fclose(o)) rc = 1;
    if (o && rc) unlink(out);
    lfree(&L), lfree(&R), lfree(&parts);
    free(out), free(a), free(b);
    return rc;
}

/* Writes the value of header key info_type (ContainerDuration, AssetUUID, AspectRatio,
 * CryptographicKeyID, or any other header key) of a stand-in MXF; returns its length, 0 if
 * the file or key is missing. mode (0 = 2D, 1 = 3D) is not needed: the header has the kind. */
int show_mxffile_info(char **out, const char *filename, int mode, const char *info_type)
{
    char line[1024], *p = fixpath(filename);
    FILE *f = p ? fopen(p, "rb") : NULL;
    size_t k = info_type ? strlen(info_type) : 0;
    int n = 0;
    (void)mode;
    free(p);
    if (!f) return 0;
    if (k && fgets(line, sizeof line, f) && !strcmp(line, MAGIC "\n"))
        while (fgets(line, sizeof line, f) && strcmp(line, "End\n"))
            if (!strncmp(line, info_type, k) && line[k] == '=') {
                line[strcspn(line, "\n")] = 0;
                n = put(out, line + k + 1);
                break;
            }
    fclose(f);
    return n;
}

/* ---- signing ----------------------------------------------------------------------------- */

static pthread_once_t once = PTHREAD_ONCE_INIT;
static int xmlsec_ok;

static void xinit(void)
{
    xmlInitParser();
    xmlsec_ok = xmlSecInit() >= 0 && xmlSecCheckVersion() == 1 && xmlSecCryptoAppInit(NULL) >= 0
                && xmlSecCryptoInit() >= 0;
}

static int nopw(char *buf, int size, int rw, void *u)
{
    (void)buf, (void)size, (void)rw, (void)u;
    return -1;    /* keys are unencrypted PEM; never prompt */
}

static X509 *pemcert(const char *pem)
{
    BIO *b = pem && *pem ? BIO_new_mem_buf(pem, -1) : NULL;
    X509 *x = b ? PEM_read_bio_X509(b, NULL, nopw, NULL) : NULL;
    BIO_free(b);
    return x;
}

static char *slurp(const char *path, size_t *len)
{
    FILE *f = fopen(path, "rb");
    char *s = NULL;
    long n;
    if (f && !fseek(f, 0, SEEK_END) && (n = ftell(f)) >= 0 && !fseek(f, 0, SEEK_SET)
        && (s = malloc((size_t)n + 1)) && fread(s, 1, (size_t)n, f) == (size_t)n) {
        s[n] = 0;
        *len = (size_t)n;
    } else {
        free(s);
        s = NULL;
    }
    if (f) fclose(f);
    return s;
}

static void xesc(FILE *m, const char *s)
{
    for (; *s; s++)
        if (*s == '&') fputs("&amp;", m);
        else if (*s == '<') fputs("&lt;", m);
        else if (*s == '>') fputs("&gt;", m);
        else fputc(*s, m);
}

static void issuerserial(FILE *m, X509 *x, const char *ind)
{
    BIO *b = BIO_new(BIO_s_mem());
    BIGNUM *bn = ASN1_INTEGER_to_BN(X509_get0_serialNumber(x), NULL);
    char *dec = bn ? BN_bn2dec(bn) : NULL, *name = NULL;
    X509_NAME_print_ex(b, X509_get_issuer_name(x), 0, XN_FLAG_RFC2253);
    BIO_write(b, "", 1);
    BIO_get_mem_data(b, &name);
    fprintf(m, "%s<dsig:X509IssuerSerial>\n%s  <dsig:X509IssuerName>", ind, ind);
    xesc(m, name ? name : "");
    fprintf(m, "</dsig:X509IssuerName>\n%s  <dsig:X509SerialNumber>%s</dsig:X509SerialNumber>\n"
            "%s</dsig:X509IssuerSerial>\n", ind, dec ? dec : "0", ind);
    OPENSSL_free(dec);
    BN_free(bn);
    BIO_free(b);
}

static void certb64(FILE *m, X509 *x)
{
    unsigned char *der = NULL, *b64;
    int n = i2d_X509(x, &der);
    if (n > 0 && (b64 = malloc(4 * ((size_t)n + 2) / 3 + 1))) {
        EVP_EncodeBlock(b64, der, n);
        fputs((char *)b64, m);
        free(b64);
    }
    OPENSSL_free(der);
}

/* Completes an XML file that the program left open (no closing root tag; a closing tag that
 * is present is replaced): appends a Signer element (X509IssuerSerial of the signer
 * certificate), an enveloped XML signature over the whole document (c14n with comments, SHA-1
 * digest, RSA-SHA256 when smpte = 1, else RSA-SHA1; KeyInfo holds signer, ca and root
 * certificate, each with its X509IssuerSerial) and the closing root tag. Certificates and key
 * are PEM text. The root element's name is read from the file, so cpl (1 = CPL, 0 = PKL) is
 * not needed. Returns 0 on success, 1 on failure (the file is then left unchanged). */
int sign_xml(const char *filename, const char *root_cert, const char *ca_cert,
             const char *signer_cert, const char *priv_key, int smpte, int cpl)
{
    char *path = fixpath(filename), *doc = NULL, *buf = NULL, *s, *c = NULL, name[128], close[140];
    size_t len = 0, blen = 0;
    X509 *certs[3] = {pemcert(signer_cert), pemcert(ca_cert), pemcert(root_cert)};
    xmlDocPtr d = NULL;
    xmlNodePtr node = NULL;
    xmlSecDSigCtxPtr ctx = NULL;
    FILE *m;
    int rc = 1;
    (void)cpl;
    pthread_once(&once, xinit);
    if (!xmlsec_ok || !path || !certs[0] || !priv_key || !(doc = slurp(path, &len))) goto done;
    for (s = strchr(doc, '<'); s && !isalpha((unsigned char)s[1]); s = strchr(s + 1, '<')) {}
    if (!s || sscanf(s + 1, "%127[^ \t\r\n/>]", name) != 1) goto done;
    snprintf(close, sizeof close, "</%s>", name);
    for (s = strstr(doc, close); s; s = strstr(s + 1, close)) c = s;
    if (c) len = (size_t)(c - doc);
    if (!(m = open_memstream(&buf, &blen))) goto done;
    fwrite(doc, 1, len, m);
    fputs("  <Signer>\n    <dsig:X509Data xmlns:dsig=\"" DSIG "\">\n", m);
    issuerserial(m, certs[0], "      ");
    fprintf(m, "    </dsig:X509Data>\n  </Signer>\n"
            "  <dsig:Signature xmlns:dsig=\"" DSIG "\">\n"
            "    <dsig:SignedInfo>\n"
            "      <dsig:CanonicalizationMethod Algorithm=\"http://www.w3.org/TR/2001/REC-xml-c14n-20010315#WithComments\"/>\n"
            "      <dsig:SignatureMethod Algorithm=\"%s\"/>\n"
            "      <dsig:Reference URI=\"\">\n"
            "        <dsig:Transforms>\n"
            "          <dsig:Transform Algorithm=\"" DSIG "enveloped-signature\"/>\n"
            "        </dsig:Transforms>\n"
            "        <dsig:DigestMethod Algorithm=\"" DSIG "sha1\"/>\n"
            "        <dsig:DigestValue/>\n"
            "      </dsig:Reference>\n"
            "    </dsig:SignedInfo>\n"
            "    <dsig:SignatureValue/>\n"
            "    <dsig:KeyInfo>\n",
            smpte == 1 ? "http://www.w3.org/2001/04/xmldsig-more#rsa-sha256" : DSIG "rsa-sha1");
    for (int i = 0; i < 3; i++) {
        if (!certs[i]) continue;
        fputs("      <dsig:X509Data>\n", m);
        issuerserial(m, certs[i], "        ");
        fputs("        <dsig:X509Certificate>", m);
        certb64(m, certs[i]);
        fputs("</dsig:X509Certificate>\n      </dsig:X509Data>\n", m);
    }
    fprintf(m, "    </dsig:KeyInfo>\n  </dsig:Signature>\n%s\n", close);
    if (fclose(m)) goto done;
    if ((d = xmlReadMemory(buf, (int)blen, path, NULL, 0)))
        node = xmlSecFindNode(xmlDocGetRootElement(d), xmlSecNodeSignature, xmlSecDSigNs);
    if (!node || !(ctx = xmlSecDSigCtxCreate(NULL))) goto done;
    ctx->signKey = xmlSecCryptoAppKeyLoadMemory((const xmlSecByte *)priv_key, strlen(priv_key),
                                                xmlSecKeyDataFormatPem, NULL, (void *)nopw, NULL);
    if (ctx->signKey && xmlSecDSigCtxSign(ctx, node) >= 0 && xmlSaveFile(path, d) > 0) rc = 0;
done:
    if (ctx) xmlSecDSigCtxDestroy(ctx);
    if (d) xmlFreeDoc(d);
    for (int i = 0; i < 3; i++) X509_free(certs[i]);
    free(path), free(doc), free(buf);
    ERR_clear_error();
    return rc;
}

/* Loads the certificates of the signature's X509Certificate elements: self-signed ones as
 * trusted, the others as untrusted intermediates. */
static void trustroots(xmlSecKeysMngrPtr mngr, xmlNodePtr n)
{
    for (; n; n = n->next) {
        if (n->type == XML_ELEMENT_NODE && xmlSecCheckNodeName(n, xmlSecNodeX509Certificate, xmlSecDSigNs)) {
            xmlChar *t = xmlNodeGetContent(n);
            unsigned char *der = NULL;
            const unsigned char *q;
            size_t k = 0, len, pad = 0;
            X509 *x = NULL;
            for (size_t i = 0; t && t[i]; i++)
                if (!isspace(t[i])) t[k++] = t[i];
            len = k;
            while (k && t[k - 1] == '=') pad++, k--;
            int dl = len ? EVP_DecodeBlock(der = malloc(len), t, (int)len) - (int)pad : -1;
            if (dl > 0 && (q = der, x = d2i_X509(NULL, &q, dl)))
                xmlSecCryptoAppKeysMngrCertLoadMemory(mngr, der, (xmlSecSize)dl, xmlSecKeyDataFormatCertDer,
                    X509_self_signed(x, 1) == 1 ? xmlSecKeyDataTypeTrusted : xmlSecKeyDataTypeNone);
            X509_free(x);
            free(der);
            xmlFree(t);
        }
        trustroots(mngr, n->children);
    }
}

/* Verifies the file's enveloped signature, trusting the self-signed (root) certificate
 * embedded in it: 0 when signature and certificate chain verify, 1 otherwise. */
int verify_sign(const char *filename)
{
    char *path = fixpath(filename);
    xmlDocPtr d = NULL;
    xmlNodePtr sig = NULL;
    xmlSecKeysMngrPtr mngr = NULL;
    xmlSecDSigCtxPtr ctx = NULL;
    int rc = 1;
    pthread_once(&once, xinit);
    if (xmlsec_ok && path && (d = xmlReadFile(path, NULL, 0)))
        sig = xmlSecFindNode(xmlDocGetRootElement(d), xmlSecNodeSignature, xmlSecDSigNs);
    if (sig && (mngr = xmlSecKeysMngrCreate()) && xmlSecCryptoAppDefaultKeysMngrInit(mngr) >= 0) {
        trustroots(mngr, sig);
        if ((ctx = xmlSecDSigCtxCreate(mngr)) && xmlSecDSigCtxVerify(ctx, sig) >= 0
            && ctx->status == xmlSecDSigStatusSucceeded)
            rc = 0;
    }
    if (ctx) xmlSecDSigCtxDestroy(ctx);
    if (mngr) xmlSecKeysMngrDestroy(mngr);
    if (d) xmlFreeDoc(d);
    free(path);
    ERR_clear_error();
    return rc;
}

/* 0 when the PEM private key belongs to the PEM certificate, 1 otherwise. */
int verify_privkey(const char *signer_cert, const char *priv_key)
{
    X509 *x = pemcert(signer_cert);
    BIO *b = priv_key && *priv_key ? BIO_new_mem_buf(priv_key, -1) : NULL;
    EVP_PKEY *k = b ? PEM_read_bio_PrivateKey(b, NULL, nopw, NULL) : NULL;
    int ok = x && k && X509_check_private_key(x, k) == 1;
    X509_free(x);
    EVP_PKEY_free(k);
    BIO_free(b);
    ERR_clear_error();
    return ok ? 0 : 1;
}

/* 0 when the PEM certificate cert verifies against the first n PEM entries of cert_chain:
 * cert_chain[0] is the trust anchor (a self-signed root), cert_chain[1..n-1] are intermediates.
 * Callers: root import (chain = {root}, cert = root, n = 1), CA (n = 1), signer (n = 2).
 * 1 on failure, also when one of the first n entries is missing or no certificate. */
int verify_certchain(char **cert_chain, const char *cert, int n)
{
    X509 *x = pemcert(cert), *c;
    X509_STORE *st = X509_STORE_new();
    X509_STORE_CTX *ctx = X509_STORE_CTX_new();
    STACK_OF(X509) *un = sk_X509_new_null();
    int ok = x && st && ctx && un && cert_chain && n > 0;
    for (int i = 0; ok && i < n; i++) {
        if (!(c = pemcert(cert_chain[i]))) {
            ok = 0;
        } else if (i == 0) {
            ok = X509_STORE_add_cert(st, c) == 1;
            X509_free(c);
        } else if (!sk_X509_push(un, c)) {
            ok = 0;
            X509_free(c);
        }
    }
    ok = ok && X509_STORE_CTX_init(ctx, st, x, un) == 1 && X509_verify_cert(ctx) == 1;
    X509_STORE_CTX_free(ctx);
    sk_X509_pop_free(un, X509_free);
    X509_STORE_free(st);
    X509_free(x);
    ERR_clear_error();
    return ok ? 0 : 1;
}
