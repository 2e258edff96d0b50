function atrpsims(iniconst)
%ATRPSIMS  Simulates a normal ATRP, then plots and prints its course.
%   ATRPSIMS(INICONST) takes the 14 values that ATRP takes (see help atrp). It starts from
%   M = [M]0, RX = [RX]0 and the given Cu(I) and Cu(II), with nothing else present, and
%   integrates ATRP from 0 to te at 101 even times with the stiff solver ode15s (RelTol = tol).
%
%   It draws one figure with four plots (ln([M]0/[M]) and conversion against time, DPn with
%   DPn,th and PDI against conversion) and prints a header and 11 rows, one every tenth time:
%   t, conversion, ln([M]0/[M]), DPn, DPn,th and PDI.

N = round(iniconst(1));
M0 = iniconst(2);
RX0 = iniconst(5);
te = iniconst(13);
tol = iniconst(14);

y0 = zeros(8 + 2*N, 1);
y0(1) = M0;
y0(2) = RX0;
y0(4) = iniconst(3);
y0(5) = iniconst(4);

options = odeset('RelTol', tol, 'AbsTol', 1e-5*tol, 'InitialStep', 1e-12);
[t, y] = ode15s(@(t, y) atrp(t, y, iniconst), linspace(0, te, 101), y0, options);

M = y(:, 1);
chains = y(:, 6:5+N) + y(:, 6+N:5+2*N);
D = y(:, 6+2*N:8+2*N);
n = (1:N)';

conversion = 1 - M/M0;
lnM = log(M0 ./ M);
DPn = (chains*n + D(:, 2)) ./ (sum(chains, 2) + D(:, 1));
DPw = (chains*(n.^2) + D(:, 3)) ./ (chains*n + D(:, 2));
PDI = DPw ./ DPn;
DPnth = conversion*M0/RX0;

figure('Name', 'ATRP simulation');
subplot(2, 2, 1);
plot(t, lnM);
xlabel('t (s)');
ylabel('ln([M]_0/[M])');
subplot(2, 2, 2);
plot(t, conversion);
xlabel('t (s)');
ylabel('Conversion');
subplot(2, 2, 3);
plot(conversion, DPn, conversion, DPnth, '--');
xlabel('Conversion');
ylabel('DP_n');
legend('DP_n', 'DP_{n,th}', 'Location', 'northwest');
subplot(2, 2, 4);
plot(conversion, PDI);
xlabel('Conversion');
ylabel('PDI');
drawnow;

fprintf('%12s %12s %12s %12s %12s %12s\n', 't (s)', 'conversion', 'ln([M]0/[M])', 'DPn', 'DPn,th', 'PDI');
for i = 1:10:numel(t)
  fprintf('%12.6g %12.6g %12.6g %12.6g %12.6g %12.6g\n', t(i), conversion(i), lnM(i), DPn(i), DPnth(i), PDI(i));
end
end
