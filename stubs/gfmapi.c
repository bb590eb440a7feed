/*
 * Stand-in for the phone's FM tuner driver (GFMAPI), so that PowerRadio runs on a machine
 * without the device. It is no radio and plays no sound: it keeps the tuner's state, takes its
 * stations from a text file and reports tuning and RDS events to the registered callback from
 * its own thread, as the driver does.
 *
 * Stations file: named by the setting FMRADIO_STATIONS, else STATIONS_FILE below. One line a
 * station, fields split by '|': frequency in kHz|signal 0-100|PI code (hex)|PTY 0-31|
 * TP/TA 0-3|PS name|radiotext. Lines that are empty or start with '#' are skipped.
 */
#include <pthread.h>
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <time.h>

#ifndef STATIONS_FILE
#define STATIONS_FILE "stations.txt"
#endif

/* The values of mPowerRadio.FMPropID and mPowerRadio.FMSeekCmd. */
enum { PROP_FREQUENCY, PROP_VOLUME, PROP_MUTE, PROP_AUDIOPATH, PROP_STEREOBLEND, PROP_MONO,
       PROP_BAND, PROP_MIN_SEEK_RSSI, PROP_RSSI };
enum { SEEK_FORWARD, SEEK_BACKWARD };

typedef void (*rds_callback)(int why);

struct station { int frequency, signal, pi, pty, tpta; char ps[9], text[65]; };

#define MAX_STATIONS 100
static struct station stations[MAX_STATIONS];
static int station_count;

static const int band_low[] = { 87500, 76000, 76000 };
static const int band_high[] = { 108000, 91000, 108000 };

static pthread_mutex_t lock = PTHREAD_MUTEX_INITIALIZER;
static pthread_cond_t wake = PTHREAD_COND_INITIALIZER;
static int powered, frequency, volume, mute, audiopath, blend, mono, band, min_seek;
static rds_callback callback;
static int worker_started;

/* Tuning and seeking take time on the device: they run in order on the worker thread, and
 * each reports when it is done. */
#define QUEUE_SIZE 64
static struct { int seek, value; } queue[QUEUE_SIZE];
static int queue_head, queue_count;

static const struct station *station_at(int khz)
{
    for (int i = 0; i < station_count; i++)
        if (stations[i].frequency == khz)
            return &stations[i];
    return NULL;
}

/* The tuned station while powered, else NULL. Called with the lock held. */
static const struct station *tuned(void)
{
    return powered ? station_at(frequency) : NULL;
}

static int seek(int direction)
{
    int low = band_low[band], high = band_high[band], f = frequency;
    int up = direction == SEEK_FORWARD;
    if (up && (f >= high || f < low))
        f = low - 100;
    else if (!up && f > high)
        f = high + 100;
    for (;;) {
        f += up ? 100 : -100;
        if (f > high || f < low) {
            frequency = up ? high : low;
            return up ? 12 : 14;
        }
        const struct station *s = station_at(f);
        if (s && s->signal >= 10 * min_seek) {
            frequency = f;
            return up ? 11 : 13;
        }
    }
}

struct delivery { rds_callback cb; int why; };

static void *deliver(void *arg)
{
    struct delivery *d = arg;
    d->cb(d->why);
    return NULL;
}

/* Calls the callback, if one is registered, with the lock released and waits for it to return.
 * It runs on a short-lived thread of its own: the runtime that the callback enters keeps such a
 * thread only while it runs, so a program can end while this worker waits. */
static void report(int why)
{
    struct delivery d = { callback, why };
    pthread_t thread;
    if (!d.cb)
        return;
    pthread_mutex_unlock(&lock);
    if (pthread_create(&thread, NULL, deliver, &d) == 0)
        pthread_join(thread, NULL);
    pthread_mutex_lock(&lock);
}

static void *run(void *unused)
{
    struct timespec next_rds;
    (void)unused;
    pthread_mutex_lock(&lock);
    clock_gettime(CLOCK_REALTIME, &next_rds);
    for (;;) {
        struct timespec now;
        if (queue_count == 0)
            pthread_cond_timedwait(&wake, &lock, &next_rds);
        clock_gettime(CLOCK_REALTIME, &now);
        if (queue_count > 0) {
            int is_seek = queue[queue_head].seek, value = queue[queue_head].value;
            queue_head = (queue_head + 1) % QUEUE_SIZE;
            queue_count--;
            next_rds = now;
            next_rds.tv_sec++;
            if (is_seek) {
                report(seek(value));
            } else {
                frequency = value;
                report(10);
            }
        } else if (now.tv_sec > next_rds.tv_sec
                   || (now.tv_sec == next_rds.tv_sec && now.tv_nsec >= next_rds.tv_nsec)) {
            /* A broadcast repeats its groups: name and PI, radiotext, clock. */
            next_rds = now;
            next_rds.tv_sec++;
            for (int why = 2; why <= 4 && tuned(); why++)
                report(why);
        }
    }
    return NULL;
}

static int enqueue(int is_seek, int value)
{
    pthread_mutex_lock(&lock);
    int ok = queue_count < QUEUE_SIZE;
    if (ok) {
        int tail = (queue_head + queue_count++) % QUEUE_SIZE;
        queue[tail].seek = is_seek;
        queue[tail].value = value;
        pthread_cond_signal(&wake);
    }
    pthread_mutex_unlock(&lock);
    return ok ? 0 : -1;
}

int RdsInit(void)
{
    const char *name = getenv("FMRADIO_STATIONS");
    FILE *file = fopen(name && *name ? name : STATIONS_FILE, "r");
    char line[512];
    if (!file)
        return 0;
    pthread_mutex_lock(&lock);
    station_count = 0;
    while (station_count < MAX_STATIONS && fgets(line, sizeof line, file)) {
        char *field[7], *p = line;
        int n = 0;
        line[strcspn(line, "\r\n")] = 0;
        if (line[0] == '#' || line[0] == 0)
            continue;
        for (field[n++] = p; n < 7 && (p = strchr(p, '|')) != NULL; field[n++] = p)
            *p++ = 0;
        if (n < 7)
            continue;
        struct station *s = &stations[station_count++];
        s->frequency = atoi(field[0]);
        s->signal = atoi(field[1]);
        s->pi = (int)strtol(field[2], NULL, 16);
        s->pty = atoi(field[3]);
        s->tpta = atoi(field[4]);
        snprintf(s->ps, sizeof s->ps, "%s", field[5]);
        snprintf(s->text, sizeof s->text, "%s", field[6]);
    }
    fclose(file);
    powered = mute = blend = mono = band = queue_count = 0;
    audiopath = 1;
    volume = 50;
    min_seek = 7;
    frequency = band_low[0];
    if (!worker_started) {
        pthread_t worker;
        worker_started = pthread_create(&worker, NULL, run, NULL) == 0;
        if (worker_started)
            pthread_detach(worker);
    }
    pthread_mutex_unlock(&lock);
    return 1;
}

int FMPowerOn(int handle, int mode, int video)
{
    (void)handle; (void)mode; (void)video;
    pthread_mutex_lock(&lock);
    powered = 1;
    pthread_mutex_unlock(&lock);
    return 0;
}

int FMGetProp(int handle, int prop, int *value)
{
    int ok = 1;
    const struct station *s;
    (void)handle;
    pthread_mutex_lock(&lock);
    switch (prop) {
    case PROP_FREQUENCY: *value = frequency; break;
    case PROP_VOLUME: *value = volume; break;
    case PROP_MUTE: *value = mute; break;
    case PROP_AUDIOPATH: *value = audiopath; break;
    case PROP_STEREOBLEND: *value = blend; break;
    case PROP_MONO: *value = mono; break;
    case PROP_RSSI: s = tuned(); *value = s ? s->signal : 0; break;
    default: ok = 0;
    }
    pthread_mutex_unlock(&lock);
    return ok ? 0 : -1;
}

int FMSetProp(int handle, int prop, int value)
{
    int ok = 1;
    (void)handle;
    if (prop == PROP_FREQUENCY)
        return enqueue(0, value);
    pthread_mutex_lock(&lock);
    switch (prop) {
    case PROP_VOLUME: ok = value >= 0 && value <= 100; if (ok) volume = value; break;
    case PROP_MUTE: mute = value; break;
    case PROP_AUDIOPATH: audiopath = value; break;
    case PROP_STEREOBLEND: blend = value; break;
    case PROP_MONO: mono = value; break;
    case PROP_BAND: ok = value >= 0 && value <= 2; if (ok) band = value; break;
    case PROP_MIN_SEEK_RSSI: ok = value >= 0 && value <= 9; if (ok) min_seek = value; break;
    default: ok = 0;
    }
    pthread_mutex_unlock(&lock);
    return ok ? 0 : -1;
}

int FMSeek(int handle, int direction)
{
    (void)handle;
    if (direction != SEEK_FORWARD && direction != SEEK_BACKWARD)
        return -1;
    return enqueue(1, direction);
}

int RdsRegisterCallback(rds_callback cb)
{
    pthread_mutex_lock(&lock);
    callback = cb;
    pthread_mutex_unlock(&lock);
    return 0;
}

int RdsGetFrequency(void)
{
    pthread_mutex_lock(&lock);
    int khz = frequency;
    pthread_mutex_unlock(&lock);
    return khz;
}

int RdsGetPSname(char *name)
{
    pthread_mutex_lock(&lock);
    const struct station *s = tuned();
    strcpy(name, s ? s->ps : "");
    pthread_mutex_unlock(&lock);
    return s ? 0 : -1;
}

int RdsGetTxt(char *text)
{
    pthread_mutex_lock(&lock);
    const struct station *s = tuned();
    strcpy(text, s ? s->text : "");
    pthread_mutex_unlock(&lock);
    return s ? 0 : -1;
}

int RdsGetPI(int *country, int *area, int *reference, int *tpta, int *pty, int *pty_international)
{
    pthread_mutex_lock(&lock);
    const struct station *s = tuned();
    int pi = s ? s->pi : 0;
    *country = (pi >> 12) & 15;
    *area = (pi >> 8) & 15;
    *reference = pi & 255;
    *tpta = s ? s->tpta : 0;
    *pty = *pty_international = s ? s->pty : 0;
    pthread_mutex_unlock(&lock);
    return s ? 0 : -1;
}

int RdsGetDI(int *stereo, int *artificial_head, int *compressed, int *dynamic_pty)
{
    pthread_mutex_lock(&lock);
    const struct station *s = tuned();
    *stereo = s && !mono;
    *artificial_head = *compressed = *dynamic_pty = 0;
    pthread_mutex_unlock(&lock);
    return s ? 0 : -1;
}

int RdsGetGroupInfo(int *rt_plus, int *eon, int *clock)
{
    pthread_mutex_lock(&lock);
    const struct station *s = tuned();
    *rt_plus = *eon = 0;
    *clock = s != NULL;
    pthread_mutex_unlock(&lock);
    return s ? 0 : -1;
}

/* The clock group: local time from the machine's clock, its offset from UTC in half hours,
 * the weekday 1-7 from Monday, and the ISO week with its year. */
int RdsGetDate(int *offset, int *hour, int *minute, int *year, int *month, int *day,
               int *weekday, int *week, int *week_year)
{
    time_t now = time(NULL);
    struct tm local;
    char iso[16];
    localtime_r(&now, &local);
    strftime(iso, sizeof iso, "%V %G", &local);
    *offset = (int)(local.tm_gmtoff / 1800);
    *hour = local.tm_hour;
    *minute = local.tm_min;
    *year = local.tm_year + 1900;
    *month = local.tm_mon + 1;
    *day = local.tm_mday;
    *weekday = (local.tm_wday + 6) % 7 + 1;
    sscanf(iso, "%d %d", week, week_year);
    return 0;
}
