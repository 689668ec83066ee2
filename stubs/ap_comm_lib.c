/*
 * Replacement for the instrument vendor's ap_comm_lib.dll (which cannot be had here), built as
 * libap_comm_lib.so beside ElbeNo.exe, where Mono finds it for DllImport("ap_comm_lib.dll").
 * Written from the callers in src/allCom.vb: SCPI text lines and IEEE-488.2 definite-length
 * blocks ("#<d><len><payload>\n") over TCP.
 *
 * Settings (environment):
 *   AP_COMM_PORT        TCP port of every instrument (default 5025)
 *   AP_COMM_FIND_HOSTS  comma-separated IPv4 addresses that find asks for *IDN? (default 127.0.0.1)
 *   AP_COMM_VISA_HOST   address of the instrument that answers GPIB and USB resource strings;
 *                       unset means there is no VISA bus (open gives -4 for GPIB, -3 for USB)
 *   AP_COMM_LOG         file that gets one line per call, for tracing
 *
 * Mono passes a Byte() as a bare pointer to the array data; its length is the int64 just before
 * it (MonoArray.max_length), which in_len reads with a sanity check.
 */
#include <arpa/inet.h>
#include <errno.h>
#include <fcntl.h>
#include <netinet/in.h>
#include <netinet/tcp.h>
#include <poll.h>
#include <pthread.h>
#include <stdarg.h>
#include <stdint.h>
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <sys/socket.h>
#include <time.h>
#include <unistd.h>

#define V_OK 0
#define V_SYS (-1073807360)
#define V_TMO (-1073807339)
#define V_LOST (-1073807194)
#define V_RSRC (-1073807342)
#define MAX_LINKS 64

typedef struct {
    int used, fd, tmo;
    char *buf; /* bytes received and not yet handed out */
    size_t len, cap;
} link_t;

static link_t links[MAX_LINKS + 1]; /* ids 1..MAX_LINKS */
static pthread_mutex_t table_lock = PTHREAD_MUTEX_INITIALIZER;

static void trace(const char *fmt, ...) {
    const char *path = getenv("AP_COMM_LOG");
    if (!path || !*path) return;
    FILE *f = fopen(path, "a");
    if (!f) return;
    va_list ap;
    va_start(ap, fmt);
    vfprintf(f, fmt, ap);
    va_end(ap);
    fputc('\n', f);
    fclose(f);
}

/* Length of a managed Byte() (see the header), cut at any NUL inside. */
static size_t in_len(const uint8_t *p) {
    if (!p) return 0;
    int64_t n = *(const int64_t *)(p - 8);
    if (n < 0 || n > 4096) n = (int64_t)strnlen((const char *)p, 4096);
    const void *z = memchr(p, 0, (size_t)n);
    return z ? (size_t)((const uint8_t *)z - p) : (size_t)n;
}

static char *in_str(const uint8_t *p) {
    size_t n = in_len(p);
    char *s = malloc(n + 1);
    memcpy(s, p, n);
    s[n] = 0;
    return s;
}

/* Opens a file path as the Windows library did: the program builds some paths with '\\'. */
static FILE *open_path(char *path, const char *mode) {
    for (char *c = path; *c; c++)
        if (*c == '\\') *c = '/';
    return fopen(path, mode);
}

static int port_setting(void) {
    const char *p = getenv("AP_COMM_PORT");
    return p && atoi(p) > 0 ? atoi(p) : 5025;
}

static long now_ms(void) {
    struct timespec t;
    clock_gettime(CLOCK_MONOTONIC, &t);
    return t.tv_sec * 1000L + t.tv_nsec / 1000000L;
}

/* Connects to host:port within tmo ms; returns the socket or -1. */
static int tcp_connect(const char *host, int tmo) {
    struct sockaddr_in sa = {0};
    sa.sin_family = AF_INET;
    sa.sin_port = htons((uint16_t)port_setting());
    if (!inet_aton(host, &sa.sin_addr)) return -1;
    int fd = socket(AF_INET, SOCK_STREAM, 0);
    if (fd < 0) return -1;
    fcntl(fd, F_SETFL, O_NONBLOCK);
    if (connect(fd, (struct sockaddr *)&sa, sizeof sa) < 0 && errno != EINPROGRESS) goto fail;
    struct pollfd pf = {fd, POLLOUT, 0};
    if (poll(&pf, 1, tmo) != 1) goto fail;
    int err = 0;
    socklen_t el = sizeof err;
    if (getsockopt(fd, SOL_SOCKET, SO_ERROR, &err, &el) < 0 || err) goto fail;
    int one = 1;
    setsockopt(fd, IPPROTO_TCP, TCP_NODELAY, &one, sizeof one);
    return fd;
fail:
    close(fd);
    return -1;
}

static link_t *get_link(int id) {
    link_t *l = NULL;
    pthread_mutex_lock(&table_lock);
    if (id > 0 && id <= MAX_LINKS && links[id].used) l = &links[id];
    pthread_mutex_unlock(&table_lock);
    return l;
}

static int link_tmo(link_t *l) { return __atomic_load_n(&l->tmo, __ATOMIC_SEQ_CST); }

/* Sends all n bytes; the timeout restarts whenever bytes move. */
static int send_all(int fd, const void *data, size_t n, int tmo) {
    const char *p = data;
    while (n > 0) {
        struct pollfd pf = {fd, POLLOUT, 0};
        int r = poll(&pf, 1, tmo);
        if (r == 0) return V_TMO;
        if (r < 0 || (pf.revents & (POLLERR | POLLHUP))) return V_LOST;
        ssize_t w = send(fd, p, n, MSG_NOSIGNAL);
        if (w < 0) {
            if (errno == EAGAIN || errno == EINTR) continue;
            return V_LOST;
        }
        p += w;
        n -= (size_t)w;
    }
    return V_OK;
}

/* Receives more bytes into the link buffer, waiting up to tmo ms. */
static int fill(link_t *l, int tmo) {
    struct pollfd pf = {l->fd, POLLIN, 0};
    int r = poll(&pf, 1, tmo);
    if (r == 0) return V_TMO;
    if (r < 0) return V_LOST;
    if (l->cap - l->len < 65536) {
        l->cap = l->cap * 2 + 65536;
        l->buf = realloc(l->buf, l->cap);
    }
    ssize_t n = recv(l->fd, l->buf + l->len, l->cap - l->len, 0);
    if (n == 0) return V_LOST;
    if (n < 0) return (errno == EAGAIN || errno == EINTR) ? V_OK : V_LOST;
    l->len += (size_t)n;
    return V_OK;
}

static void consume(link_t *l, size_t n) {
    memmove(l->buf, l->buf + n, l->len - n);
    l->len -= n;
}

/* Waits until at least n bytes are buffered. */
static int need(link_t *l, size_t n, int tmo) {
    while (l->len < n) {
        int r = fill(l, tmo);
        if (r != V_OK) return r;
    }
    return V_OK;
}

/* Waits for one whole line and returns its length including the '\n'. */
static int read_line(link_t *l, int tmo, size_t *linelen) {
    char *nl;
    while (!(nl = memchr(l->buf, '\n', l->len))) {
        int r = fill(l, tmo);
        if (r != V_OK) return r;
    }
    *linelen = (size_t)(nl - l->buf) + 1;
    return V_OK;
}

int ap_comm_loadVisa(void) { return 0; }
int ap_comm_freeVisa(void) { return 0; }

int ap_comm_open(const uint8_t *addr, int tmo, int *retLinkID) {
    char *a = in_str(addr);
    const char *host = a;
    int fail = -1;
    if (strstr(a, "GPIB") || strstr(a, "USB")) {
        fail = strstr(a, "USB") ? -3 : -4;
        host = getenv("AP_COMM_VISA_HOST");
    }
    int fd = host && *host ? tcp_connect(host, tmo > 0 ? tmo : 2000) : -1;
    int id = fail;
    if (fd >= 0) {
        pthread_mutex_lock(&table_lock);
        for (int i = 1; i <= MAX_LINKS; i++)
            if (!links[i].used) {
                links[i] = (link_t){1, fd, tmo > 0 ? tmo : 2000, NULL, 0, 0};
                id = i;
                break;
            }
        pthread_mutex_unlock(&table_lock);
        if (id < 0) close(fd);
    }
    trace("open %s -> %d", a, id);
    free(a);
    if (retLinkID) *retLinkID = id;
    return id > 0 ? V_OK : V_RSRC;
}

int ap_comm_close(uint64_t link) {
    int rc = 1;
    pthread_mutex_lock(&table_lock);
    if (link > 0 && link <= MAX_LINKS && links[link].used) {
        close(links[link].fd);
        free(links[link].buf);
        links[link] = (link_t){0};
        rc = 0;
    }
    pthread_mutex_unlock(&table_lock);
    trace("close %llu -> %d", (unsigned long long)link, rc);
    return rc;
}

int ap_comm_setTmoMs(int link, int ms) {
    link_t *l = get_link(link);
    if (!l || ms <= 0) return -1;
    __atomic_store_n(&l->tmo, ms, __ATOMIC_SEQ_CST);
    return 0;
}

int ap_comm_clear(int link) {
    link_t *l = get_link(link);
    if (l) l->len = 0;
    return 0;
}

int ap_comm_write(int link, const uint8_t *buf, int count, int *ret) {
    link_t *l = get_link(link);
    if (ret) *ret = 0;
    if (!l || !buf || count < 0) return V_LOST;
    trace("write %d: %.*s", link, count, (const char *)buf);
    int r = send_all(l->fd, buf, (size_t)count, link_tmo(l));
    if (r == V_OK && (count == 0 || buf[count - 1] != '\n')) r = send_all(l->fd, "\n", 1, link_tmo(l));
    if (r == V_OK && ret) *ret = count;
    return r;
}

int ap_comm_read(int link, uint8_t *buf, int count, int *ret) {
    link_t *l = get_link(link);
    if (ret) *ret = 0;
    if (!l || !buf || count <= 0) return V_LOST;
    size_t n;
    int r = read_line(l, link_tmo(l), &n);
    if (r == V_OK) {
        if (n > (size_t)count) n = (size_t)count;
        memcpy(buf, l->buf, n);
        consume(l, n);
        if (ret) *ret = (int)n;
    }
    trace("read %d: %d %.*s", link, r, r == V_OK ? (int)n : 0, (const char *)buf);
    return r;
}

/* Sends the file's n bytes as one definite-length block. */
static int send_block(link_t *l, FILE *f, long n) {
    int tmo = link_tmo(l), r;
    char head[32], num[24];
    snprintf(num, sizeof num, "%ld", n);
    snprintf(head, sizeof head, "#%d%s", (int)strlen(num), num);
    r = send_all(l->fd, head, strlen(head), tmo);
    char chunk[65536];
    for (long done = 0; r == V_OK && done < n;) {
        size_t k = (size_t)(n - done < (long)sizeof chunk ? n - done : (long)sizeof chunk);
        if (fread(chunk, 1, k, f) != k) return V_SYS;
        r = send_all(l->fd, chunk, k, tmo);
        done += (long)k;
    }
    if (r == V_OK) r = send_all(l->fd, "\n", 1, tmo);
    return r;
}

int ap_comm_writeBlockFile_apHeader(int link, const uint8_t *path) {
    link_t *l = get_link(link);
    if (!l) return V_LOST;
    char *p = in_str(path);
    FILE *f = open_path(p, "rb");
    int r = V_SYS;
    if (f) {
        fseek(f, 0, SEEK_END);
        long n = ftell(f);
        fseek(f, 0, SEEK_SET);
        r = send_block(l, f, n);
        fclose(f);
    }
    trace("writeBlockFile %d %s -> %d", link, p, r);
    free(p);
    return r;
}

/* Receives one block into out. */
static int recv_block(link_t *l, FILE *out) {
    int tmo = link_tmo(l), r;
    if ((r = need(l, 2, tmo)) != V_OK) return r;
    if (l->buf[0] != '#' || l->buf[1] < '1' || l->buf[1] > '9') {
        size_t n;
        if (read_line(l, tmo, &n) == V_OK) consume(l, n);
        return V_SYS;
    }
    size_t d = (size_t)(l->buf[1] - '0');
    if ((r = need(l, 2 + d, tmo)) != V_OK) return r;
    char num[16] = {0};
    memcpy(num, l->buf + 2, d);
    long n = atol(num), done = 0;
    consume(l, 2 + d);
    while (done < n) {
        if (l->len == 0 && (r = fill(l, tmo)) != V_OK) return r;
        size_t k = l->len < (size_t)(n - done) ? l->len : (size_t)(n - done);
        if (fwrite(l->buf, 1, k, out) != k) return V_SYS;
        consume(l, k);
        done += (long)k;
    }
    if ((r = need(l, 1, tmo)) != V_OK) return r; /* the END newline */
    if (l->buf[0] == '\n') consume(l, 1);
    return V_OK;
}

/* The program writes the query line itself and passes no cmd. */
int ap_comm_readBlockFile(int link, const uint8_t *cmd, const uint8_t *path) {
    (void)cmd;
    link_t *l = get_link(link);
    if (!l) return V_LOST;
    char *p = in_str(path);
    FILE *f = open_path(p, "wb");
    int r = f ? recv_block(l, f) : V_SYS;
    if (f) fclose(f);
    trace("readBlockFile %d %s -> %d", link, p, r);
    free(p);
    return r;
}

/* One request and its one-line reply on a short-lived connection, within the deadline. */
static int ask(int fd, const char *q, char *reply, size_t cap, long deadline) {
    if (send_all(fd, q, strlen(q), 200) != V_OK) return -1;
    size_t n = 0;
    while (n < cap - 1) {
        long left = deadline - now_ms();
        struct pollfd pf = {fd, POLLIN, 0};
        if (left <= 0 || poll(&pf, 1, (int)left) != 1) return -1;
        ssize_t k = recv(fd, reply + n, 1, 0);
        if (k <= 0) return -1;
        if (reply[n] == '\n') break;
        if (reply[n] != '\r') n++;
    }
    reply[n] = 0;
    return 0;
}

/* Appends "model:serial:address;" for the instrument at host, if it answers *IDN? in time. */
static void probe(const char *host, int gpib, long deadline, char *out, size_t cap, size_t *len) {
    long left = deadline - now_ms();
    int fd = left > 0 ? tcp_connect(host, left < 200 ? (int)left : 200) : -1;
    if (fd < 0) return;
    char idn[1024], addr[256], *f[5] = {0};
    int nf = 0;
    if (ask(fd, "*IDN?\n", idn, sizeof idn, deadline) == 0) {
        for (char *s = idn, *t; nf < 5 && (t = strsep(&s, ","));) f[nf++] = t;
        snprintf(addr, sizeof addr, "%s", host);
        if (nf == 4 && gpib) {
            char a[64];
            if (ask(fd, "SYST:COMM:GPIB:ADDR?\n", a, sizeof a, deadline) != 0) nf = 0;
            char *num = a + strspn(a, "\" ");
            num[strcspn(num, "\" ")] = 0;
            snprintf(addr, sizeof addr, "GPIB0::%s", num);
        }
        if (nf == 4) {
            int k = snprintf(out + *len, cap - *len, "%s:%s:%s;", f[1], f[2], addr);
            if (k > 0 && *len + (size_t)k < cap) *len += (size_t)k;
        }
    }
    close(fd);
}

int ap_comm_find(uint8_t *out, int tmo, int count, int *ret, int iface) {
    long deadline = now_ms() + (tmo > 0 ? tmo : 1000);
    size_t len = 0;
    const char *h = getenv("AP_COMM_FIND_HOSTS");
    char *hosts = strdup(h && *h ? h : "127.0.0.1");
    for (char *s = hosts, *host; (host = strsep(&s, ","));)
        if (*host) probe(host, 0, deadline, (char *)out, (size_t)count, &len);
    free(hosts);
    const char *visa = getenv("AP_COMM_VISA_HOST");
    if ((iface & 0x200) && visa && *visa) probe(visa, 1, deadline, (char *)out, (size_t)count, &len);
    if (ret) *ret = (int)len;
    trace("find %d -> %.*s", iface, (int)len, (const char *)out);
    return 0;
}
